''' <summary>
''' Four routines fill the shared list box lstMainStyles with the style names of one collection
''' each, and four matching routines turn a chosen name into a picture name. A loader clears the
''' list and adds its collection's strings in display order. Later, once the chosen text sits in
''' udtStyleText.UStyle, the Image routine with the same number writes a picture name into
''' udtStyle.StylePic. Nothing here records which collection is loaded, so the caller must pair each
''' Image routine with the loader of the same number. With a mismatched pair StylePic keeps its
''' earlier value.
''' </summary>
Module modLoadHistoricListBoxes
    ''' <summary>
    ''' Fills lstMainStyles with the first collection's styles. Each string must match a Case label
    ''' in LoadPMB01Image exactly, spaces and digits included. A style added here without a matching
    ''' Case still shows in the list but never gets a picture name.
    ''' </summary>
    Friend Sub LoadPMB01StylesListBox()
        ' Gamm is 1 for every item in every loader. It is passed as the second argument of
        ' Items.Add, and nothing here varies it per style.
        Dim Gamm As Integer

        Gamm = 1

        With lstMainStyles
            ' Clearing first makes each loader replace the list rather than append to it, so
            ' switching collections never mixes styles from two collections.
            .Items.Clear()

            ' Thirty strings follow, and LoadPMB01Image has one Case for each of the thirty. Any
            ' entry picked while the list holds this collection therefore yields a picture name.
            .Items.Add("Egyptian Sheath", Gamm)
            .Items.Add("Roman Dalmatic", Gamm)
            .Items.Add("Romanesque Gown", Gamm)
            .Items.Add("Byzantine Stola", Gamm)
            ' The century number keeps "11th Tunic" apart from same-named styles of other
            ' centuries. The Case label must carry the same number and "th" suffix, since a text
            ' such as "11 Tunic" is a different whole string and matches nothing.
            .Items.Add("11th Tunic", Gamm)
            .Items.Add("11th Gown", Gamm)
            .Items.Add("12th Early Gown", Gamm)
            .Items.Add("12th Bliaut 1", Gamm)
            .Items.Add("12th Bliaut 2", Gamm)
            .Items.Add("12th Bliaut 3", Gamm)
            .Items.Add("12th Bliaut Corsage", Gamm)
            .Items.Add("12th Late Gown", Gamm)
            .Items.Add("13th Gown", Gamm)
            .Items.Add("14th Side Lace Gown", Gamm)
            ' "14th Sideless Gown 1" and "14th Sideless Gown 2" differ only in the final digit, so
            ' a typo in that digit silently selects the other picture rather than none.
            .Items.Add("14th Sideless Gown 1", Gamm)
            .Items.Add("14th Sideless Gown 2", Gamm)
            .Items.Add("14th Cotehardie", Gamm)
            .Items.Add("14th Kirtle", Gamm)
            .Items.Add("15th Houppelande", Gamm)
            .Items.Add("15th Gown", Gamm)
            .Items.Add("15th Kirtle", Gamm)
            .Items.Add("15th Late Gown", Gamm)
            .Items.Add("Kalasiris", Gamm)
            .Items.Add("Mantle 1", Gamm)
            .Items.Add("Mantle 2", Gamm)
            .Items.Add("Cyclas", Gamm)
            .Items.Add("Surcote 1", Gamm)
            .Items.Add("Surcote 2", Gamm)
            .Items.Add("Pellison 1", Gamm)
            .Items.Add("Pellison 2", Gamm)
        End With
    End Sub
    ''' <summary>
    ''' Second collection. Its strings must match the Case labels in LoadPMB02Image.
    ''' </summary>
    Friend Sub LoadPMB02StylesListBox()
        Dim Gamm As Integer

        Gamm = 1

        With lstMainStyles
            .Items.Clear()

            ' Eighteen strings, each with one Case in LoadPMB02Image. None of them appears in the
            ' first collection's list, so passing one of these texts to LoadPMB01Image changes
            ' nothing.
            .Items.Add("16th Early Gown", Gamm)
            .Items.Add("16th Empire Gown", Gamm)
            .Items.Add("16th Mid Gown", Gamm)
            .Items.Add("16th Late Gown", Gamm)
            .Items.Add("17th Early Gown 1", Gamm)
            .Items.Add("17th Early Gown 2", Gamm)
            .Items.Add("17th Mid Gown", Gamm)
            .Items.Add("17th Mantua", Gamm)
            .Items.Add("18th Early Gown", Gamm)
            .Items.Add("18th Late Gown", Gamm)
            .Items.Add("18th Chemise Reine", Gamm)
            .Items.Add("19th Early Gown", Gamm)
            .Items.Add("19th Mid Gown 1", Gamm)
            .Items.Add("19th Mid Gown 2", Gamm)
            .Items.Add("19th Late Gown", Gamm)
            ' "Cloak" has no century number and no space, so its picture name is the list text
            ' unchanged.
            .Items.Add("Cloak", Gamm)
            ' Surcote numbering continues from "Surcote 1" and "Surcote 2" in the first
            ' collection, so the names stay distinct across collections.
            .Items.Add("Surcote 3", Gamm)
            .Items.Add("Surcote 4", Gamm)
        End With
    End Sub
    ''' <summary>
    ''' Third collection. Its strings must match the Case labels in LoadPMB03Image.
    ''' </summary>
    Friend Sub LoadPMB03StylesListBox()
        Dim Gamm As Integer

        Gamm = 1

        With lstMainStyles
            .Items.Clear()

            ' Forty-four strings, each with one Case in LoadPMB03Image. This is the largest list,
            ' and it is also the one whose display order departs most from the Case order.
            .Items.Add("Classic Chemise", Gamm)
            .Items.Add("Dolman Chemise", Gamm)
            .Items.Add("Yoked Chemise", Gamm)
            .Items.Add("Raglan Chemise", Gamm)
            .Items.Add("Shift", Gamm)
            .Items.Add("Chemisette", Gamm)
            .Items.Add("Partlet", Gamm)
            .Items.Add("Sleeveless Partlet", Gamm)
            .Items.Add("Gathered Partlet", Gamm)
            .Items.Add("Drawers", Gamm)
            .Items.Add("Combination", Gamm)
            ' The order of these Add calls sets the display order. It need not follow the Case
            ' order in LoadPMB03Image.
            .Items.Add("Bliaut Corset", Gamm)
            ' Numbered corsets such as "16th Early Corset 1" lose the "th" and both spaces, giving
            ' "16EarlyCorset1".
            .Items.Add("16th Early Corset 1", Gamm)
            .Items.Add("16th Early Corset 2", Gamm)
            .Items.Add("16th Late Corset", Gamm)
            .Items.Add("17th Corset 1", Gamm)
            .Items.Add("17th Corset 2", Gamm)
            .Items.Add("18th Corset", Gamm)
            ' "Waist Cincher" is shown after the corsets but is tested before "Bliaut Corset" in
            ' LoadPMB03Image. Panier, Crinoline, Dirndl, Petticoat, Pocket Hoop and Hoop Skirt
            ' below also appear there in another order.
            .Items.Add("Waist Cincher", Gamm)
            .Items.Add("Renaissance Stay", Gamm)
            .Items.Add("Wheel Farthingale", Gamm)
            .Items.Add("Panier", Gamm)
            .Items.Add("Crinoline", Gamm)
            .Items.Add("Dirndl", Gamm)
            .Items.Add("Petticoat", Gamm)
            .Items.Add("Pocket Hoop", Gamm)
            .Items.Add("Hoop Skirt", Gamm)
            .Items.Add("Petticoat Bustle", Gamm)
            .Items.Add("Ruffled Bustle", Gamm)
            .Items.Add("Ruched Bustle", Gamm)
            .Items.Add("Half Bustle", Gamm)
            .Items.Add("Triangle Stomacher", Gamm)
            .Items.Add("Square Stomacher", Gamm)
            .Items.Add("Shaped Stomacher", Gamm)
            .Items.Add("Arrow Stomacher", Gamm)
            .Items.Add("Tabbed Stomacher", Gamm)
            .Items.Add("Butterfly Stomacher", Gamm)
            ' The six numbered pads map to "Pad1" through "Pad6". A seventh pad would need both an
            ' Add here and a Case in LoadPMB03Image, or it would show in the list with no picture
            ' name.
            .Items.Add("Pad 1", Gamm)
            .Items.Add("Pad 2", Gamm)
            .Items.Add("Pad 3", Gamm)
            .Items.Add("Pad 4", Gamm)
            .Items.Add("Pad 5", Gamm)
            .Items.Add("Pad 6", Gamm)
            .Items.Add("Roll Pad", Gamm)
        End With
    End Sub
    ''' <summary>
    ''' Fourth collection. Its strings must match the Case labels in LoadPMB04Image.
    ''' </summary>
    Friend Sub LoadPMB04StylesListBox()
        Dim Gamm As Integer

        Gamm = 1

        With lstMainStyles
            .Items.Clear()

            ' Fourteen strings, each with one Case in LoadPMB04Image. This is the shortest list.
            .Items.Add("Barbette", Gamm)
            .Items.Add("Bucket Templers", Gamm)
            .Items.Add("Coif 1", Gamm)
            .Items.Add("Coif 2", Gamm)
            .Items.Add("Coif 3", Gamm)
            .Items.Add("Coif 4", Gamm)
            .Items.Add("Fillet", Gamm)
            .Items.Add("Hennin", Gamm)
            .Items.Add("Liripipe Hood", Gamm)
            .Items.Add("Snood 1", Gamm)
            .Items.Add("Snood 2", Gamm)
            .Items.Add("Tailed Cap", Gamm)
            .Items.Add("Templers", Gamm)
            .Items.Add("Wimple", Gamm)
        End With
    End Sub
    ''' <summary>
    ''' Sets udtStyle.StylePic for a style from the first collection, keyed on the text in
    ''' udtStyleText.UStyle.
    ''' </summary>
    Friend Sub LoadPMB01Image()
        ' The key is read from udtStyleText while the result is written to udtStyle. The caller
        ' must therefore place the selected text in udtStyleText.UStyle before calling, because
        ' this routine neither reads the list box nor returns a value.
        With udtStyle
            ' There is no Case Else. Text not listed here, including a style from another
            ' collection, leaves StylePic holding whatever value it already had.
            Select Case udtStyleText.UStyle
                ' Matching is on the full string, under the project's Option Compare setting. A
                ' stray trailing space or a different spelling in UStyle falls past every label.
                Case "Egyptian Sheath"
                    ' Picture names are the list text with spaces removed and the "th" after a
                    ' century number dropped. For example, "12th Bliaut 1" becomes "12Bliaut1" and
                    ' "Mantle 2" becomes "Mantle2".
                    .StylePic = "EgyptianSheath"
                Case "Roman Dalmatic"
                    .StylePic = "RomanDalmatic"
                Case "Romanesque Gown"
                    .StylePic = "RomanesqueGown"
                Case "Byzantine Stola"
                    .StylePic = "ByzantineStola"
                Case "11th Tunic"
                    .StylePic = "11Tunic"
                Case "11th Gown"
                    .StylePic = "11Gown"
                Case "12th Early Gown"
                    .StylePic = "12EarlyGown"
                Case "12th Bliaut 1"
                    .StylePic = "12Bliaut1"
                Case "12th Bliaut 2"
                    .StylePic = "12Bliaut2"
                Case "12th Bliaut 3"
                    .StylePic = "12Bliaut3"
                Case "12th Bliaut Corsage"
                    .StylePic = "12BliautCorsage"
                Case "12th Late Gown"
                    .StylePic = "12LateGown"
                Case "13th Gown"
                    .StylePic = "13Gown"
                Case "14th Side Lace Gown"
                    .StylePic = "14SideLaceGown"
                Case "14th Sideless Gown 1"
                    .StylePic = "14SidelessGown1"
                Case "14th Sideless Gown 2"
                    .StylePic = "14SidelessGown2"
                Case "14th Cotehardie"
                    .StylePic = "14Cotehardie"
                Case "14th Kirtle"
                    .StylePic = "14Kirtle"
                Case "15th Houppelande"
                    .StylePic = "15Houppelande"
                Case "15th Gown"
                    .StylePic = "15Gown"
                Case "15th Kirtle"
                    .StylePic = "15Kirtle"
                Case "15th Late Gown"
                    .StylePic = "15LateGown"
                ' "Kalasiris" and "Cyclas" below are single words with no number, so their picture
                ' names equal the list text.
                Case "Kalasiris"
                    .StylePic = "Kalasiris"
                Case "Mantle 1"
                    .StylePic = "Mantle1"
                Case "Mantle 2"
                    .StylePic = "Mantle2"
                Case "Cyclas"
                    .StylePic = "Cyclas"
                Case "Surcote 1"
                    .StylePic = "Surcote1"
                Case "Surcote 2"
                    .StylePic = "Surcote2"
                Case "Pellison 1"
                    .StylePic = "Pellison1"
                Case "Pellison 2"
                    .StylePic = "Pellison2"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Covers only the second collection's names, so "Surcote 1" reaching this routine leaves
    ''' StylePic unchanged.
    ''' </summary>
    Friend Sub LoadPMB02Image()
        With udtStyle
            Select Case udtStyleText.UStyle
                Case "16th Early Gown"
                    .StylePic = "16EarlyGown"
                Case "16th Empire Gown"
                    .StylePic = "16EmpireGown"
                Case "16th Mid Gown"
                    .StylePic = "16MidGown"
                Case "16th Late Gown"
                    .StylePic = "16LateGown"
                Case "17th Early Gown 1"
                    .StylePic = "17EarlyGown1"
                Case "17th Early Gown 2"
                    .StylePic = "17EarlyGown2"
                Case "17th Mid Gown"
                    .StylePic = "17MidGown"
                Case "17th Mantua"
                    .StylePic = "17Mantua"
                Case "18th Early Gown"
                    .StylePic = "18EarlyGown"
                Case "18th Late Gown"
                    .StylePic = "18LateGown"
                ' "18th Chemise Reine" loses both spaces and the "th", giving "18ChemiseReine".
                Case "18th Chemise Reine"
                    .StylePic = "18ChemiseReine"
                Case "19th Early Gown"
                    .StylePic = "19EarlyGown"
                Case "19th Mid Gown 1"
                    .StylePic = "19MidGown1"
                Case "19th Mid Gown 2"
                    .StylePic = "19MidGown2"
                Case "19th Late Gown"
                    .StylePic = "19LateGown"
                Case "Cloak"
                    .StylePic = "Cloak"
                ' "Surcote3" and "Surcote4" here, with "Surcote1" and "Surcote2" in
                ' LoadPMB01Image, keep the picture names distinct across collections, just as the
                ' list text is.
                Case "Surcote 3"
                    .StylePic = "Surcote3"
                Case "Surcote 4"
                    .StylePic = "Surcote4"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Covers only the third collection's names.
    ''' </summary>
    Friend Sub LoadPMB03Image()
        With udtStyle
            ' The labels here cover exactly the forty-four strings that LoadPMB03StylesListBox
            ' adds. Adding or renaming a style means editing both routines with identical text.
            Select Case udtStyleText.UStyle
                Case "Classic Chemise"
                    .StylePic = "ClassicChemise"
                Case "Dolman Chemise"
                    .StylePic = "DolmanChemise"
                Case "Yoked Chemise"
                    .StylePic = "YokedChemise"
                Case "Raglan Chemise"
                    .StylePic = "RaglanChemise"
                Case "Shift"
                    .StylePic = "Shift"
                Case "Chemisette"
                    .StylePic = "Chemisette"
                Case "Partlet"
                    .StylePic = "Partlet"
                Case "Sleeveless Partlet"
                    .StylePic = "SleevelessPartlet"
                Case "Gathered Partlet"
                    .StylePic = "GatheredPartlet"
                Case "Drawers"
                    .StylePic = "Drawers"
                Case "Combination"
                    .StylePic = "Combination"
                ' This Case order differs from the list order, which does no harm because every
                ' label is distinct and Select Case runs only the first match. If a label were
                ' duplicated, the later copy would never run.
                Case "Waist Cincher"
                    .StylePic = "WaistCincher"
                ' "Bliaut Corset" carries no century number and differs from "12th Bliaut Corsage"
                ' in the first collection. The two therefore map to the separate pictures
                ' "BliautCorset" and "12BliautCorsage".
                Case "Bliaut Corset"
                    .StylePic = "BliautCorset"
                Case "16th Early Corset 1"
                    .StylePic = "16EarlyCorset1"
                Case "16th Early Corset 2"
                    .StylePic = "16EarlyCorset2"
                Case "16th Late Corset"
                    .StylePic = "16LateCorset"
                Case "17th Corset 1"
                    .StylePic = "17Corset1"
                Case "17th Corset 2"
                    .StylePic = "17Corset2"
                Case "18th Corset"
                    .StylePic = "18Corset"
                Case "Renaissance Stay"
                    .StylePic = "RenaissanceStay"
                Case "Wheel Farthingale"
                    .StylePic = "WheelFarthingale"
                Case "Panier"
                    .StylePic = "Panier"
                Case "Pocket Hoop"
                    .StylePic = "PocketHoop"
                Case "Hoop Skirt"
                    .StylePic = "HoopSkirt"
                Case "Crinoline"
                    .StylePic = "Crinoline"
                ' "Petticoat" and "Petticoat Bustle" are separate labels. Because Select Case
                ' compares whole strings, the shorter label never catches the longer text, and
                ' each gets its own picture name.
                Case "Petticoat"
                    .StylePic = "Petticoat"
                Case "Dirndl"
                    .StylePic = "Dirndl"
                Case "Petticoat Bustle"
                    .StylePic = "PetticoatBustle"
                Case "Ruffled Bustle"
                    .StylePic = "RuffledBustle"
                Case "Ruched Bustle"
                    .StylePic = "RuchedBustle"
                Case "Half Bustle"
                    .StylePic = "HalfBustle"
                Case "Triangle Stomacher"
                    .StylePic = "TriangleStomacher"
                Case "Square Stomacher"
                    .StylePic = "SquareStomacher"
                Case "Shaped Stomacher"
                    .StylePic = "ShapedStomacher"
                Case "Arrow Stomacher"
                    .StylePic = "ArrowStomacher"
                Case "Tabbed Stomacher"
                    .StylePic = "TabbedStomacher"
                Case "Butterfly Stomacher"
                    .StylePic = "ButterflyStomacher"
                Case "Pad 1"
                    .StylePic = "Pad1"
                Case "Pad 2"
                    .StylePic = "Pad2"
                Case "Pad 3"
                    .StylePic = "Pad3"
                Case "Pad 4"
                    .StylePic = "Pad4"
                Case "Pad 5"
                    .StylePic = "Pad5"
                Case "Pad 6"
                    .StylePic = "Pad6"
                Case "Roll Pad"
                    .StylePic = "RollPad"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Covers only the fourth collection's names.
    ''' </summary>
    Friend Sub LoadPMB04Image()
        With udtStyle
            Select Case udtStyleText.UStyle
                Case "Barbette"
                    .StylePic = "Barbette"
                Case "Bucket Templers"
                    .StylePic = "BucketTemplers"
                ' The numbered coifs and snoods follow the same pattern, so "Coif 3" becomes
                ' "Coif3". A further number needs a matching Add in LoadPMB04StylesListBox as well
                ' as a Case here.
                Case "Coif 1"
                    .StylePic = "Coif1"
                Case "Coif 2"
                    .StylePic = "Coif2"
                Case "Coif 3"
                    .StylePic = "Coif3"
                Case "Coif 4"
                    .StylePic = "Coif4"
                Case "Fillet"
                    .StylePic = "Fillet"
                Case "Hennin"
                    .StylePic = "Hennin"
                Case "Liripipe Hood"
                    .StylePic = "LiripipeHood"
                Case "Snood 1"
                    .StylePic = "Snood1"
                Case "Snood 2"
                    .StylePic = "Snood2"
                Case "Tailed Cap"
                    .StylePic = "TailedCap"
                ' "Templers" and "Bucket Templers" are compared as whole strings, so each text
                ' reaches only its own Case and picture name.
                Case "Templers"
                    .StylePic = "Templers"
                Case "Wimple"
                    .StylePic = "Wimple"
            End Select
        End With
    End Sub
End Module
