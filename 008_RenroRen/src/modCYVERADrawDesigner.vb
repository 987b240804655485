''' <summary>
''' Records a designer's selection into the shared style records and picks which garment drawing
''' routine to run. CYVERAUpdateDesignerStyle stores each pick twice: the numeric tag goes into
''' udtStyle and the visible caption into udtStyleText. The field it writes is chosen first by the
''' global garment type, for group names whose meaning depends on the garment, and then by the group
''' name alone. CYVERAUpdateDesignerDrawings reads the same global garment type and calls the
''' drawing routine for that garment. The module keeps no state of its own beyond these globals,
''' apart from the summary page path.
''' </summary>
Module modCYVERADrawDesigner

    ''' <summary>
    ''' Built by joining gsSystemPath with a relative path when the module's fields are first
    ''' initialized, so a later change to gsSystemPath is not reflected here.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath + "\Contents\HTML\Summary.htm"

    'this routine receives input from the designers
    '1.  Receives the Style Group and the Selected Style
    '2.  Receives selected Style and HTML
    '3.  Based on the Style being designed, that value is received by the Garment Structures for postioning, determining the content of the HTML, and supplying Text Style info
    '    for the Size Spec and Designer Note styles
    Friend Sub CYVERAUpdateDesignerStyle(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        ' The first Select covers only group names whose target field differs by garment type, and
        ' only types 1, 2, 4, 5, 6 and 9. Any other type skips it and is handled by the second
        ' Select alone. Both Selects run on every call, so a group name listed in each is applied
        ' twice.
        Select Case giGarmentType 'This Select determines if this call is being made to change a style in a Garment Group. I.e. Skirt Yoke, Apply or Yokes
            Case 1 ' if nGarmentType = 1 then
                Select Case sStyleGroup
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    ' Either group name sets the torso and waist counts to the same tag. For
                    ' example, type 1 with "Number Front Waist Darts" and tag 2 gives
                    ' NumFTorsoDarts = 2 and NumFWaistDarts = 2. No caption is stored for dart
                    ' counts.
                    Case "Number Front Torso Darts", "Number Front Waist Darts" 'The latter dart selection does not purposely evoke the Front Waist Dart section of processing, though it shouls
                        udtStyle.NumFTorsoDarts = iItemTag
                        udtStyle.NumFWaistDarts = iItemTag

                    ' Mirrors the front case for the back counts: one tag drives both the torso
                    ' and the waist dart number for garment type 1.
                    Case "Number Back Torso Darts", "Number Back Waist Darts" 'The latter dart selection does not purposely evoke the Back Waist Dart section of processing
                        udtStyle.NumBTorsoDarts = iItemTag
                        udtStyle.NumBWaistDarts = iItemTag
                End Select

            ' Garment type 2 keeps the style and the two closures here. All its other groups,
            ' including dart counts, go through the second Select.
            Case 2 ' if nGarmenttype = 2 then
                Select Case sStyleGroup
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption

                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption

                End Select

            Case 4 ' if nGarmentType = 4 then
                Select Case sStyleGroup
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    ' Jacket Length is handled only for garment type 4; under any other type the
                    ' group name is ignored, because the second Select has no case for it.
                    Case "Jacket Length"
                        udtStyle.SheathLenOption = iItemTag
                        udtStyleText.SheathLenOption = sItemCaption

                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption

                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            Case 5 ' if nGarmentType = 5 then
                Select Case sStyleGroup
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption

                    Case "Jumpsuit Pant Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case "Pant Leg Style"
                        udtStyle.PantLegStyle = iItemTag
                        udtStyleText.PantLegStyle = sItemCaption

                    Case "Leotard Leg Style"
                        udtStyle.LeotardLegStyle = iItemTag
                        udtStyleText.LeotardLegStyle = sItemCaption

                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption

                    ' For type 5, one front closure choice is written to both the upper (U) and
                    ' lower (L) closure fields, keeping the two halves of the garment in step.
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption

                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption

                    ' Hemline is handled only for types 5 and 6, where it goes to PantsHemline.
                    ' Under other types the name falls through with no effect.
                    Case "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                End Select

            Case 6 ' if nGarmentType = 6 then
                Select Case sStyleGroup
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        ' Unlike the other garment types, type 6 stores its main style in LStyle
                        ' rather than UStyle, so code reading the chosen style must look at the
                        ' lower field for this type.
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption

                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption

                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption

                    Case "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption

                    ' Because the second Select also handles "Dart Style", a type 6 pick sets both
                    ' LDarts here and DartStyle below to the same tag and caption.
                    Case "Dart Style"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption

                End Select

            Case 9 ' if nGarmentType = 9 then
                Select Case sStyleGroup
                    ' Type 9 only routes its main style here; every other group for it depends on
                    ' the shared cases below.
                    Case "Style" 'for the selected style from the list person selects, this pulls the appropriate drawing, etc
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                End Select

        End Select

        ' Applies to every garment type after the type-specific Select. "Style" has an empty case
        ' because it was already handled above; leaving the case empty adds nothing further.
        Select Case sStyleGroup ' This Select sets item information for all garment group individually
            Case "Style"
            Case "Bodice Length"
                udtStyle.ULength = iItemTag
                udtStyleText.ULength = sItemCaption
            Case "Front Neckline"
                udtStyle.FNeckline = iItemTag
                udtStyleText.FNeckline = sItemCaption
            Case "Back Neckline"
                udtStyle.BNeckline = iItemTag
                udtStyleText.BNeckline = sItemCaption
            Case "Waistline"
                ' The numeric and text records use different member names for this choice: LWaist
                ' for the number, LWaistline for the caption.
                udtStyle.LWaist = iItemTag
                udtStyleText.LWaistline = sItemCaption
            Case "Waist Fit"
                udtStyle.WaistFit = iItemTag
                udtStyleText.WaistFit = sItemCaption
            Case "Hemline Sweep"
                udtStyle.HemlineSweep = iItemTag
                udtStyleText.HemlineSweep = sItemCaption
            Case "Front Darts"
                udtStyle.FDarts = iItemTag
                udtStyleText.FDarts = sItemCaption
            Case "Back Darts"
                udtStyle.BDarts = iItemTag
                udtStyleText.BDarts = sItemCaption

            Case "Number Front Torso Darts"
                udtStyle.NumFTorsoDarts = iItemTag
                ' "Case Is = 2, 4" matches type 2 or 4. Those types get the waist count copied
                ' from the torso count. Type 1 already got it in the first Select, and other types
                ' get only the torso count. For example, type 5 with tag 3 sets NumFTorsoDarts = 3
                ' and leaves NumFWaistDarts as it was.
                Select Case giGarmentType   ' Determine if the front waist darts need to be set also, based on the garment type
                    Case Is = 2, 4
                        udtStyle.NumFWaistDarts = iItemTag
                End Select

            Case "Number Back Torso Darts"
                udtStyle.NumBTorsoDarts = iItemTag
                ' Same rule as the front: only types 2 and 4 copy the back torso count into the
                ' back waist count here.
                Select Case giGarmentType   ' Determine if the back waist darts need to be set also, based on the garment type
                    Case Is = 2, 4
                        udtStyle.NumBWaistDarts = iItemTag
                End Select

            Case "Number Front Waist Darts"
                ' Sets only the waist count, with no caption. For type 1 the first Select has
                ' already set the torso count as well.
                udtStyle.NumFWaistDarts = iItemTag

            Case "Number Back Waist Darts"
                udtStyle.NumBWaistDarts = iItemTag

            Case "Front Dart Style"
                udtStyle.FDartShape = iItemTag
                udtStyleText.FDartShape = sItemCaption

            Case "Back Dart Style"
                udtStyle.BDartShape = iItemTag
                udtStyleText.BDartShape = sItemCaption

            Case "Front Waist Style"
                udtStyle.FWaistStyle = iItemTag
                udtStyleText.FWaistStyle = sItemCaption

            Case "Back Waist Style"
                udtStyle.BWaistStyle = iItemTag
                udtStyleText.BWaistStyle = sItemCaption

            Case "Applied Yoke"
                udtStyle.UYoke = iItemTag
                udtStyleText.UYoke = sItemCaption

            Case "Yokes"
                ' Each pick flips the chosen yoke rather than setting it, so a repeated call with
                ' the same tag undoes the previous one. Tags other than 1 and 2 change nothing,
                ' and no caption is kept.
                Select Case iItemTag
                    Case 1 'front
                        udtStyle.FYoke = Not udtStyle.FYoke

                    Case 2 'back
                        udtStyle.BYoke = Not udtStyle.BYoke

                End Select

            Case "Yoke Seam"
                udtStyle.YokeSeam = iItemTag
                udtStyleText.YokeSeam = sItemCaption

            Case "Yoke Style"
                udtStyle.YokeStyle = iItemTag
                udtStyleText.YokeStyle = sItemCaption

            Case "Skirt Yoke Style"
                udtStyle.LYoke = iItemTag
                udtStyleText.LYoke = sItemCaption

            Case "Collar Style"
                udtStyle.CollarStyle = iItemTag
                udtStyleText.CollarStyle = sItemCaption

            Case "Collar Roll Type"
                udtStyle.CollarRollType = iItemTag
                udtStyleText.CollarRollType = sItemCaption

            Case "Collar Style Line"
                udtStyle.CollarStyleLine = iItemTag
                udtStyleText.CollarStyleLine = sItemCaption

            Case "Shawl Collar Style"
                udtStyle.ShawlType = iItemTag
                udtStyleText.ShawlType = sItemCaption

            Case "Lapel Style"
                udtStyle.LapelStyle = iItemTag
                udtStyleText.LapelStyle = sItemCaption

            Case "Lapel Shape"
                udtStyle.LapelShape = iItemTag
                udtStyleText.LapelShape = sItemCaption

            ' Shawl and collar notch picks share one field, so the later pick of either replaces
            ' the earlier one.
            Case "Shawl Notch Shape", "Collar Notch Shape"
                udtStyle.NotchShape = iItemTag
                udtStyleText.NotchShape = sItemCaption

            Case "Facings and Lining"
                udtStyle.Lining = iItemTag
                udtStyleText.Lining = sItemCaption

            Case "Collar Band"
                ' Only tag 0 clears the band; any other value, including negatives, turns it on.
                ' No caption is stored.
                Select Case iItemTag
                    Case 0 'No
                        udtStyle.CollarBand = False
                    Case Else 'Yes
                        udtStyle.CollarBand = True
                End Select

            Case "Sleeve Style"
                udtStyle.SleeveStyle = iItemTag
                udtStyleText.SleeveStyle = sItemCaption

            Case "Sleeve Cuff"
                udtStyle.SleeveCuff = iItemTag
                udtStyleText.SleeveCuff = sItemCaption

            Case "Sleeve Placket"

                udtStyle.SleevePlacket = iItemTag
                udtStyleText.SleevePlacket = sItemCaption

            Case "Sleeve Hemline Shape"
                udtStyle.SleeveHemShape = iItemTag
                udtStyleText.SleeveHemShape = sItemCaption

            Case "Sleeve Godet Style"
                udtStyle.SleeveGodetStyle = iItemTag
                udtStyleText.SleeveGodetStyle = sItemCaption

            Case "Sleeve Length"
                udtStyle.SleeveLenOption = iItemTag
                udtStyleText.SleeveLenOption = sItemCaption

            Case "Sleeve Gusset"
                ' Toggle, like the yokes: the stored value depends on how many times the group has
                ' been picked, not on the tag.
                udtStyle.SleeveGusset = Not udtStyle.SleeveGusset

            Case "Convertible Sleeve"
                udtStyle.SleeveDetachable = Not udtStyle.SleeveDetachable

            Case "Peplum Style"
                udtStyle.PeplumStyle = iItemTag
                udtStyleText.PeplumStyle = sItemCaption

            Case "Kimono/Dolman Underarm Style"
                udtStyle.KimonoStyle = iItemTag
                udtStyleText.KimonoStyle = sItemCaption

            Case "Dart Style"
                udtStyle.DartStyle = iItemTag
                udtStyleText.DartStyle = sItemCaption

            ' Midriff and belt choices share MidriffStyle, so they cannot be held at the same
            ' time.
            Case "Midriff Style", "Belt Style"
                udtStyle.MidriffStyle = iItemTag
                udtStyleText.MidriffStyle = sItemCaption

            Case "Center Back Style"
                udtStyle.CbBackStyle = iItemTag
                udtStyleText.CbBackStyle = sItemCaption

            Case "Strapless Styleline", "Styleline"
                udtStyle.Styleline = iItemTag
                udtStyleText.Styleline = sItemCaption

            Case "Strap Style"
                udtStyle.StrapStyle = iItemTag
                udtStyleText.StrapStyle = sItemCaption

            Case "Casing Style"
                ' Only the numeric value is kept; udtStyleText gets no caption for the casing
                ' style.
                udtStyle.CasingStyle = iItemTag

            Case "Crotch Cut"
                udtStyle.CrotchCut = iItemTag
                udtStyleText.CrotchCut = sItemCaption

            Case "Pant Leg Style"
                ' For type 5 this repeats the same assignment already made in the first Select.
                ' For other types this is the only place the pant leg style is stored.
                udtStyle.PantLegStyle = iItemTag
                udtStyleText.PantLegStyle = sItemCaption

            Case "Leotard Leg Cut"
                ' Writes the same field as type 5's "Leotard Leg Style", so either group name
                ' feeds LeotardLegStyle.
                udtStyle.LeotardLegStyle = iItemTag
                udtStyleText.LeotardLegStyle = sItemCaption

            Case "Wild Cut"
                udtStyle.WildCut = Not udtStyle.WildCut

            Case "Number of Tiers", "Number of Flounces"
                ' Tiers and flounces share one count, so a later flounce number overwrites a tier
                ' number.
                udtStyle.NumTiers = iItemTag
                udtStyleText.NumTiers = sItemCaption

            Case "Number of Gores"
                udtStyle.NumGores = iItemTag
                udtStyleText.NumGores = sItemCaption

            Case "Inset Panel Style"
                udtStyle.InsetPanel = iItemTag
                udtStyleText.InsetPanel = sItemCaption

            Case "Inset Hem Style"
                udtStyle.InsetPleats = iItemTag
                udtStyleText.InsetPleats = sItemCaption

            Case "Hem Shape"
                udtStyle.HemShape = iItemTag
                udtStyleText.HemShape = sItemCaption

            Case "Hemline Treatment"
                udtStyle.HemlineTreatment = iItemTag
                udtStyleText.HemlineTreatment = sItemCaption

            Case "Skirt Flounce Style"
                udtStyle.SkirtFlounce = iItemTag
                udtStyleText.SkirtFlounce = sItemCaption

            Case "Wrap Shape"
                udtStyle.SkirtWrapShape = iItemTag
                udtStyleText.SkirtWrapShape = sItemCaption

            Case "Godet Style"
                udtStyle.GodetStyle = iItemTag
                udtStyleText.GodetStyle = sItemCaption

            Case "Train Style"
                udtStyle.TrainStyle = iItemTag
                udtStyleText.TrainStyle = sItemCaption

            Case "Train Waist"
                udtStyle.TrainWaist = iItemTag
                udtStyleText.TrainWaist = sItemCaption

            Case "Train Hem"
                udtStyle.TrainHemline = iItemTag
                udtStyleText.TrainHemline = sItemCaption

            Case "Integrated Pocket"
                udtStyle.LPocket = iItemTag
                udtStyleText.LPocket = sItemCaption

            Case "Pleats"
                ' Tags 1 to 5 each flip one independent pleat flag, so several pleats can be on
                ' together; any other tag leaves every pleat flag unchanged.
                Select Case iItemTag
                    Case 1 ' CF Box Pleats
                        udtStyle.CFBoxPleat = Not udtStyle.CFBoxPleat
                    Case 2 ' CB Box Pleats
                        udtStyle.CbBoxPleat = Not udtStyle.CbBoxPleat
                    Case 3 ' Side Seam Box Pleats
                        udtStyle.SsBoxPleat = Not udtStyle.SsBoxPleat
                    Case 4 ' Front kick Pleats
                        udtStyle.FKickPleat = Not udtStyle.FKickPleat
                    Case 5 'Back kick Pleats
                        udtStyle.BKickPleat = Not udtStyle.BKickPleat
                End Select

            Case "Belts"
                ' Front and back belting are separate toggles chosen by tag 1 or 2; other tags are
                ' ignored.
                Select Case iItemTag
                    Case 1 'front belted
                        udtStyle.BeltedFront = Not udtStyle.BeltedFront
                    Case 2 'back belted
                        udtStyle.BeltedBack = Not udtStyle.BeltedBack
                End Select

            Case "Front Waist Pleats"
                ' Unlike the pleat and belt toggles, waist pleats are set outright. Tag 0 clears
                ' them and any other tag sets them, so repeated picks are stable.
                Select Case iItemTag
                    Case 0 'No
                        udtStyle.FWaistPleats = False
                    Case Else 'front
                        udtStyle.FWaistPleats = True
                End Select

            Case "Back Waist Pleats"
                Select Case iItemTag
                    Case 0 'No
                        udtStyle.BWaistPleats = False
                    Case Else 'Back
                        udtStyle.BWaistPleats = True
                End Select

            Case "Shoulder Placket"
                ' Shoulder placket, belt loops, knee pleat and pant gusset all flip on each pick
                ' and ignore the tag.
                udtStyle.ShoulderPlacket = Not udtStyle.ShoulderPlacket

            Case "Belt Loops"
                udtStyle.BeltLoops = Not udtStyle.BeltLoops

            Case "Skort Panel"

            Case "Knee Pleat"
                udtStyle.KneePleat = Not udtStyle.KneePleat

            Case "Pant Gusset"
                udtStyle.PantGusset = Not udtStyle.PantGusset

        End Select

    End Sub

    'This routine calls the pertinent module to draw and object.
    Friend Sub CYVERAUpdateDesignerDrawings()
        ' Dispatches on the same global garment type used to store the selections. Types without a
        ' case here, such as 1, fall through and no drawing routine is called.
        Select Case giGarmentType
            Case 9
                CYVERAGetAccessoriesDrawing()

            Case 2
                CYVERAGetShirtDrawing()

            Case 4
                CYVERAGetJacketDrawing()

            Case 5
                CYVERAGetJumpsuitDrawing()

            Case 6
                CYVERAGetPantsDrawing()
        End Select
    End Sub


End Module
