' Records a designer selection into two shared structures and picks a drawing routine for the
' current garment. udtStyle receives the numeric item tag and udtStyleText the matching caption.
' VELROVEXUpdateDesignerStyle runs two Select blocks in turn on every call. The first handles
' option groups whose target field depends on giGarmentType. The second handles groups stored the
' same way for every garment, so one group name can be written by both blocks. Both subs branch on
' giGarmentType, so it must already hold the active garment before either is called, or values
' land in another garment's fields and the wrong drawing routine runs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Module modVELROVEXDrawDesigner

    ''' <summary>
    ''' The initializer runs once, when the module's fields are first set up, so the path uses
    ''' gsSystemPath as it was then; a later change to gsSystemPath is not reflected here.
    ''' </summary>
    Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"

    ''' <summary>
    ''' Stores one option choice: sStyleGroup names the option group, iItemTag is the chosen item's
    ''' numeric value and sItemCaption its display text. A group name that no Case matches leaves
    ''' both structures unchanged. Toggle groups ignore the tag and caption and flip a Boolean, so
    ''' two identical calls restore the original state. Groups with a fixed numeric meaning (Yokes,
    ''' Pleats, Belts) act only on the listed tags and ignore any other tag.
    ''' </summary>
    Friend Sub VELROVEXUpdateDesignerStyle(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)

        ' Garment-dependent routing: the same group name can target different fields. For example
        ' "Style" goes to UStyle for upper-body garments but to LStyle for Pants and Skirt.
        Select Case giGarmentType
            Case GarTypes.Bodice
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For Bodice either front dart group sets both the torso and waist counts to
                    ' the same tag. For example "Number Front Waist Darts" with tag 2 sets both to
                    ' 2. The second Select then writes 2 again to one of them, so the result is
                    ' the same. No caption is kept for dart counts.
                    Case "Number Front Torso Darts", "Number Front Waist Darts"
                        udtStyle.NumFTorsoDarts = iItemTag
                        udtStyle.NumFWaistDarts = iItemTag
                    ' Same pairing for the back darts: either back group leaves NumBTorsoDarts and
                    ' NumBWaistDarts equal for Bodice.
                    Case "Number Back Torso Darts", "Number Back Waist Darts"
                        udtStyle.NumBTorsoDarts = iItemTag
                        udtStyle.NumBWaistDarts = iItemTag
                End Select

            Case GarTypes.Blouse
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            Case GarTypes.DressOrSkirt
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' Dresses keep the bodice style in UStyle and the skirt style in LStyle, so
                    ' each half can be chosen separately.
                    Case "Dress Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption
                    ' Front closure is copied into both the upper (UClosure) and lower (LClosure)
                    ' fields with the same tag and caption, keeping the two halves of the garment
                    ' in step.
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            Case GarTypes.Jacket
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' Jacket length shares SheathLenOption with the Sheath's "Sheath Length"
                    ' group.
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

            Case GarTypes.Jumpsuit
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' Jumpsuit uses "Jumpsuit Pant Style" for LStyle, so "Style" still refers to
                    ' the upper part (UStyle).
                    Case "Jumpsuit Pant Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    ' Writes the same PantLegStyle field as the shared "Pant Leg Style" group in
                    ' the second Select.
                    Case "Jumpsuit Pant Leg Style"
                        udtStyle.PantLegStyle = iItemTag
                        udtStyleText.PantLegStyle = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                    ' "Hemline" is handled only here and under Pants; the second Select has no
                    ' "Hemline" case, so for other garments this group changes nothing.
                    Case "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                End Select

            Case GarTypes.Pants
                Select Case sStyleGroup
                    Case "Style"
                        ' Pants has no upper part, so "Style" goes to LStyle and UStyle is left
                        ' untouched.
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                    ' Pants and Skirt use a single "Closure" group that sets only the lower
                    ' closure.
                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Hemline"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                    ' For Pants "Dart Style" also matches the shared Case in the second Select, so
                    ' both LDarts and DartStyle receive this tag and caption.
                    Case "Dart Style"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select

            Case GarTypes.Sheath
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Sheath Length"
                        udtStyle.SheathLenOption = iItemTag
                        udtStyleText.SheathLenOption = sItemCaption
                    ' As with dresses and jumpsuits, the Sheath front closure fills both the upper
                    ' and lower closure fields.
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select

            Case GarTypes.Skirt
                Select Case sStyleGroup
                    Case "Style"
                        ' The Skirt, like Pants, stores its style in LStyle.
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption
                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                End Select
            ' Accessories route only "Style" here. Any other group can still be matched by the
            ' shared Select below.
            Case GarTypes.Accessories
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                End Select
        End Select

        ' Runs for every garment type after the block above, whether or not that block matched.
        ' These groups map to one field regardless of giGarmentType.
        Select Case sStyleGroup
            Case "Bodice Length"
                udtStyle.ULength = iItemTag
                udtStyleText.ULength = sItemCaption
            Case "Front Neckline"
                udtStyle.FNeckline = iItemTag
                udtStyleText.FNeckline = sItemCaption
            Case "Back Neckline"
                udtStyle.BNeckline = iItemTag
                udtStyleText.BNeckline = sItemCaption
            ' The numeric value goes to LWaist while the caption goes to the differently named
            ' LWaistline field.
            Case "Waistline"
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
            ' For Blouse, Jacket and Sheath a torso dart count also sets the waist count. For
            ' example a Jacket with tag 3 gives NumFTorsoDarts = NumFWaistDarts = 3. For other
            ' garments the two counts stay independent.
            Case "Number Front Torso Darts"
                udtStyle.NumFTorsoDarts = iItemTag
                Select Case giGarmentType
                    Case GarTypes.Blouse, GarTypes.Jacket, GarTypes.Sheath
                        udtStyle.NumFWaistDarts = iItemTag
                End Select
            Case "Number Back Torso Darts"
                udtStyle.NumBTorsoDarts = iItemTag
                Select Case giGarmentType
                    Case GarTypes.Blouse, GarTypes.Jacket, GarTypes.Sheath
                        udtStyle.NumBWaistDarts = iItemTag
                End Select
            ' Sets only the waist count and stores no caption, like the other dart-count groups.
            Case "Number Front Waist Darts"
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
                ' Tag 1 flips the front yoke and tag 2 the back yoke; any other tag changes
                ' neither. The caption is ignored.
                Select Case iItemTag
                    Case 1
                        udtStyle.FYoke = Not udtStyle.FYoke
                    Case 2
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
            ' Two group names share NotchShape, so the most recent one chosen wins.
            Case "Shawl Notch Shape", "Collar Notch Shape"
                udtStyle.NotchShape = iItemTag
                udtStyleText.NotchShape = sItemCaption
            Case "Facings and Lining"
                udtStyle.Lining = iItemTag
                udtStyleText.Lining = sItemCaption
            Case "Collar Band"
                ' An explicit set rather than a toggle: tag 0 clears the band and any other tag,
                ' negative ones included, sets it. Repeating the same call gives the same result.
                Select Case iItemTag
                    Case 0
                        udtStyle.CollarBand = False
                    Case Else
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
                ' The tag is ignored; each call inverts the flag, so the caller must send one call
                ' per user click.
                udtStyle.SleeveGusset = Not udtStyle.SleeveGusset
            Case "Convertible Sleeve"
                ' Toggled like the gusset, with no caption stored.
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
            ' Midriff and belt selections share one field, so choosing either overwrites the
            ' other.
            Case "Midriff Style", "Belt Style"
                udtStyle.MidriffStyle = iItemTag
                udtStyleText.MidriffStyle = sItemCaption
            Case "Center Back Style"
                udtStyle.CbBackStyle = iItemTag
                udtStyleText.CbBackStyle = sItemCaption
            ' Both styleline group names write the same Styleline field.
            Case "Strapless Styleline", "Styleline"
                udtStyle.Styleline = iItemTag
                udtStyleText.Styleline = sItemCaption
            Case "Strap Style"
                udtStyle.StrapStyle = iItemTag
                udtStyleText.StrapStyle = sItemCaption
            ' Only the numeric tag is kept; udtStyleText gets no caption for the casing.
            Case "Casing Style"
                udtStyle.CasingStyle = iItemTag
            Case "Crotch Cut"
                udtStyle.CrotchCut = iItemTag
                udtStyleText.CrotchCut = sItemCaption
            Case "Pant Leg Style"
                udtStyle.PantLegStyle = iItemTag
                udtStyleText.PantLegStyle = sItemCaption
            Case "Leotard Leg Cut"
                udtStyle.LeotardLegStyle = iItemTag
                udtStyleText.LeotardLegStyle = sItemCaption
            Case "Wild Cut"
                ' Toggle, with no tag or caption used.
                udtStyle.WildCut = Not udtStyle.WildCut
            ' Tiers, flounces and chevrons share NumTiers, so the count means whichever of these
            ' the current style uses.
            Case "Number of Tiers", "Number of Flounces", "Number of Chevrons"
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
                ' Tags 1 to 5 each flip one independent pleat flag: CF box, CB box, side seam box,
                ' front kick, back kick. Several can be on at once, and any other tag changes
                ' nothing.
                Select Case iItemTag
                    Case 1
                        udtStyle.CFBoxPleat = Not udtStyle.CFBoxPleat
                    Case 2
                        udtStyle.CbBoxPleat = Not udtStyle.CbBoxPleat
                    Case 3
                        udtStyle.SsBoxPleat = Not udtStyle.SsBoxPleat
                    Case 4
                        udtStyle.FKickPleat = Not udtStyle.FKickPleat
                    Case 5
                        udtStyle.BKickPleat = Not udtStyle.BKickPleat
                End Select
            Case "Belts"
                ' Tag 1 flips the front belt and tag 2 the back belt; other tags are ignored.
                Select Case iItemTag
                    Case 1
                        udtStyle.BeltedFront = Not udtStyle.BeltedFront
                    Case 2
                        udtStyle.BeltedBack = Not udtStyle.BeltedBack
                End Select
            Case "Front Waist Pleats"
                ' Tag 0 turns front waist pleats off and any non-zero tag turns them on, so the
                ' flag follows the chosen item rather than toggling.
                Select Case iItemTag
                    Case 0
                        udtStyle.FWaistPleats = False
                    Case Else
                        udtStyle.FWaistPleats = True
                End Select
            Case "Back Waist Pleats"
                ' Same on/off rule as the front: 0 clears, anything else sets.
                Select Case iItemTag
                    Case 0
                        udtStyle.BWaistPleats = False
                    Case Else
                        udtStyle.BWaistPleats = True
                End Select
            Case "Shoulder Placket"
                ' Toggled on each call, independent of the tag.
                udtStyle.ShoulderPlacket = Not udtStyle.ShoulderPlacket
            Case "Belt Loops"
                udtStyle.BeltLoops = Not udtStyle.BeltLoops
            Case "Skort Panel"
                'holder for skort panel
            Case "Knee Pleat"
                ' Knee pleat and pant gusset are plain toggles; neither records a caption.
                udtStyle.KneePleat = Not udtStyle.KneePleat
            Case "Pant Gusset"
                udtStyle.PantGusset = Not udtStyle.PantGusset
        End Select

    End Sub

    ''' <summary>
    ''' Calls the drawing routine for the active giGarmentType. Bodice and any value not listed have
    ''' no Case, so for them nothing is redrawn.
    ''' </summary>
    Friend Sub VELROVEXUpdateDesignerDrawings()

        'SELECT AND FILL NEW IMAGE IN THE DESIGNER FORM

        Select Case giGarmentType
            Case GarTypes.Accessories
                VELROVEXGetAccessoriesDrawing()
            Case GarTypes.Blouse
                VELROVEXGetBlouseDrawing()
            Case GarTypes.DressOrSkirt
                VELROVEXGetDressDrawing()
            Case GarTypes.Jacket
                VELROVEXGetJacketDrawing()
            Case GarTypes.Jumpsuit
                VELROVEXGetJumpsuitDrawing()
            Case GarTypes.Pants
                VELROVEXGetPantsDrawing()
            Case GarTypes.Sheath
                VELROVEXGetSheathDrawing()
            Case GarTypes.Skirt
                VELROVEXGetSkirtDrawing()
        End Select

    End Sub

End Module
