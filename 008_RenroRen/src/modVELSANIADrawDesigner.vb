' Applies a designer selection to the shared style records and then picks the drawing routine for
' the current garment. VELSANIAUpdateDesignerStyle takes a group name, a numeric tag and a
' caption. It stores the tag in udtStyle and, for most groups, the caption in udtStyleText. It
' works in two passes: the first depends on giGarmentType, and the second runs for every garment
' on the group name alone, so a group matched in both passes can write two fields or the same
' field twice. VELSANIAUpdateDesignerDrawings branches on the same giGarmentType, so that value
' must be set before either procedure is called.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors

''' <summary>
''' A VB module is implicitly shared, so its members have one copy for the whole application, and
''' the Friend procedures below can be called from anywhere in the assembly.
''' </summary>
Module modVELSANIADrawDesigner

    ''' <summary>
    ''' The path is joined once, when the module's fields are first initialized, so a later change
    ''' to gsSystemPath does not change this value.
    ''' </summary>
    Private sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"

    '***************************************************************
    '   VELSANIAUpdateDesignerStyle
    'PURPOSE: populates udtStyle record with the changed style
    'PARAMETERS: sStyleGroup = subassembly currently being updated
    '            iItemTag = item selected from List defined in code
    '            sItemCaption = item selected from List
    'CALLED BY: frmDesigner.lstStyles_Click
    '           cmdAgain_Click
    '           cmdDelete_Click
    '           cmdCancelDelete_Click
    '           cmdCopy_Click
    'RETURNS: none
    'CALLS: none
    'CREATED: 10/04/02
    Friend Sub VELSANIAUpdateDesignerStyle(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)

        ' The first pass handles groups whose target field depends on the garment. For a type with
        ' no branch here, such as 7, only the generic pass below runs.
        Select Case giGarmentType
            Case 1 'BLAZER
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For a blazer, either dart group sets both the torso count and the waist
                    ' count from one tag, and no caption is stored. For example, "Number Front
                    ' Torso Darts" with tag 2 sets both front counts to 2 here. The second pass
                    ' then sets NumFTorsoDarts to 2 again but leaves the waist count alone, since
                    ' type 1 is not 2 or 4.
                    Case "Number Front Torso Darts", "Number Front Waist Darts"
                        udtStyle.NumFTorsoDarts = iItemTag
                        udtStyle.NumFWaistDarts = iItemTag
                    ' The back counts follow the same rule as the front: one tag sets both the
                    ' torso and the waist value for a blazer.
                    Case "Number Back Torso Darts", "Number Back Waist Darts"
                        udtStyle.NumBTorsoDarts = iItemTag
                        udtStyle.NumBWaistDarts = iItemTag
                End Select
            Case 2 'BLOUSE
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For a blouse, the front closure writes only the upper-garment closure,
                    ' because there is no lower closure to keep in step.
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select
            Case 3 'DRESS
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For a dress, the skirt part is stored in the lower-garment fields, while
                    ' "Style" above keeps the bodice in UStyle.
                    Case "Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption
                    ' A dress front closure is copied to both the upper and lower closure fields,
                    ' so both halves hold the same tag and caption.
                    Case "Front Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Back Closure"
                        udtStyle.BClosure = iItemTag
                        udtStyleText.BClosure = sItemCaption
                End Select
            Case 4 'JACKET
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' Jacket length is stored in the SheathLenOption pair, not in a dedicated
                    ' jacket field.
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
            Case 5 'JUMPSUIT
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For a jumpsuit, the pant style goes into the lower-style fields, while
                    ' "Style" above fills the upper-style fields.
                    Case "Jumpsuit Pant Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    ' This group name is specific to jumpsuits. The generic "Pant Leg Style" in
                    ' the second pass writes the same PantLegStyle pair.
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
                    ' "Hemline Treatment" is also matched in the second pass. One jumpsuit
                    ' selection therefore sets both PantsHemline here and HemlineTreatment there
                    ' to the same tag and caption.
                    Case "Hemline Treatment"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                End Select
            Case 6 'PANTS
                Select Case sStyleGroup
                    Case "Style"
                        ' For pants, "Style" fills the lower-style fields, not UStyle, because the
                        ' garment has no upper part.
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                    ' For pants, "Closure" sets only the lower closure. Toddler and infant
                    ' garments below set both the upper and lower closures for the same group
                    ' name.
                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    ' As with jumpsuits, the second pass also copies this selection into
                    ' HemlineTreatment.
                    Case "Hemline Treatment"
                        udtStyle.PantsHemline = iItemTag
                        udtStyleText.PantsHemline = sItemCaption
                    ' The second pass matches "Dart Style" too. A pants selection therefore fills
                    ' both LDarts here and DartStyle there.
                    Case "Dart Style"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select
            ' For a skirt, every group here writes a lower-garment field. Length uses the same
            ' SkirtLenOption pair as the dress skirt.
            Case 8 'SKIRT
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption
                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                End Select
            ' For toddlers, upper and lower selections are mixed in one branch. "Skirt Style" and
            ' "Yoke Skirt" fill lower fields, while "Style" fills the upper one.
            Case 15 'TODDLERS
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' Toddler and infant closures are mirrored to both the upper and lower closure
                    ' pairs, like the dress front closure.
                    Case "Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Yoke Skirt"
                        udtStyle.LYoke = iItemTag
                        udtStyleText.LYoke = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                End Select
            ' The infant branch is the same as the toddler branch except that it has no yoke or
            ' pant-length groups.
            Case 13 'INFANTS
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                End Select
            ' Both of these swimwear groups are also matched in the second pass. "Panty Style"
            ' fills LStyle here and PantyStyle there. "Styleline" fills Styleline here and FDarts
            ' there.
            Case 12 'SWIMWEAR
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Panty Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Styleline"
                        udtStyle.Styleline = iItemTag
                        udtStyleText.Styleline = sItemCaption
                End Select
            ' Accessories take only a "Style" selection in this pass. Any other group name reaches
            ' only the generic pass.
            Case 9 'ACCESSORIES
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                End Select
        End Select

        ' This pass runs after the garment pass for every garment type, and a group name that
        ' matches no case leaves both records unchanged. "Style" has no case here, so its result
        ' comes only from the first pass.
        Select Case sStyleGroup  'style change
            Case "Bodice Style"
                udtStyle.BodiceStyle = iItemTag
                udtStyleText.BodiceStyle = sItemCaption
            ' The styleline tag and caption are written into the front-dart pair. For swimwear
            ' they are also written into Styleline in the first pass.
            Case "Styleline"
                udtStyle.FDarts = iItemTag
                udtStyleText.FDarts = sItemCaption
            Case "Panty Style"
                udtStyle.PantyStyle = iItemTag
                udtStyleText.PantyStyle = sItemCaption
            Case "Bodice Length"
                udtStyle.ULength = iItemTag
                udtStyleText.ULength = sItemCaption
            Case "Front Neckline"
                udtStyle.FNeckline = iItemTag
                udtStyleText.FNeckline = sItemCaption
            Case "Back Neckline"
                udtStyle.BNeckline = iItemTag
                udtStyleText.BNeckline = sItemCaption
            ' The numeric field is named LWaist, while its text field is named LWaistline. The two
            ' names differ but describe one selection.
            Case "Waistline"
                udtStyle.LWaist = iItemTag
                udtStyleText.LWaistline = sItemCaption
            Case "Waist Fit"
                udtStyle.WaistFit = iItemTag
                udtStyleText.WaistFit = sItemCaption
            ' Both "Hemline Sweep" and "Hem Sweep" write the same HemlineSweep pair.
            Case "Hemline Sweep"
                udtStyle.HemlineSweep = iItemTag
                udtStyleText.HemlineSweep = sItemCaption
            Case "Hem Sweep"
                udtStyle.HemlineSweep = iItemTag
                udtStyleText.HemlineSweep = sItemCaption
            Case "Front Darts"
                udtStyle.FDarts = iItemTag
                udtStyleText.FDarts = sItemCaption
            Case "Back Darts"
                udtStyle.BDarts = iItemTag
                udtStyleText.BDarts = sItemCaption
            ' For types 2 and 4 the front torso count is copied into the waist count as well. For
            ' other types only the torso count changes. Dart counts never store a caption.
            Case "Number Front Torso Darts"
                udtStyle.NumFTorsoDarts = iItemTag
                Select Case giGarmentType
                    Case 2, 4
                        udtStyle.NumFWaistDarts = iItemTag
                End Select
            ' The back torso count follows the same rule: for types 2 and 4 it is also copied to
            ' the back waist count.
            Case "Number Back Torso Darts"
                udtStyle.NumBTorsoDarts = iItemTag
                Select Case giGarmentType
                    Case 2, 4
                        udtStyle.NumBWaistDarts = iItemTag
                End Select
            ' The waist-count groups change only the waist value. For a blazer, however, the first
            ' pass has already copied the tag to the torso count.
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
            ' "Yokes" is a toggle, not a set. Tag 1 flips the front yoke and tag 2 flips the back
            ' yoke. Any other tag changes nothing, and the caption is ignored. A repeated call
            ' with the same tag undoes the first one.
            Case "Yokes"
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
            ' The collar, lapel and notch groups below each store their tag and caption as a pair.
            ' Both notch group names share a single NotchShape pair.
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
            Case "Shawl Notch Shape", "Collar Notch Shape"
                udtStyle.NotchShape = iItemTag
                udtStyleText.NotchShape = sItemCaption
            Case "Facings and Lining"
                udtStyle.Lining = iItemTag
                udtStyleText.Lining = sItemCaption
            ' Tag 0 turns the collar band off, and any other tag, including a negative one, turns
            ' it on. The caption is not stored.
            Case "Collar Band"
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
            ' Sleeve length is stored like the other length options, with its tag and caption in
            ' SleeveLenOption.
            Case "Sleeve Length"
                udtStyle.SleeveLenOption = iItemTag
                udtStyleText.SleeveLenOption = sItemCaption
            ' Gusset and convertible sleeve flip their current flag whatever the tag is. Each call
            ' reverses the previous state.
            Case "Sleeve Gusset"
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
            ' Midriff and belt selections share one MidriffStyle pair, so the later choice
            ' replaces the earlier one.
            Case "Midriff Style", "Belt Style"
                udtStyle.MidriffStyle = iItemTag
                udtStyleText.MidriffStyle = sItemCaption
            Case "Center Back Style"
                udtStyle.CbBackStyle = iItemTag
                udtStyleText.CbBackStyle = sItemCaption
            Case "Strap Style"
                udtStyle.StrapStyle = iItemTag
                udtStyleText.StrapStyle = sItemCaption
            ' Only the tag is stored for casing style. The text record keeps whatever caption it
            ' held before.
            Case "Casing Style"
                udtStyle.CasingStyle = iItemTag
            Case "Crotch Cut"
                udtStyle.CrotchCut = iItemTag
                udtStyleText.CrotchCut = sItemCaption
            Case "Pant Leg Style"
                udtStyle.PantLegStyle = iItemTag
                udtStyleText.PantLegStyle = sItemCaption
            ' Three leotard and leg group names all write the single LeotardLegStyle pair.
            Case "Leotard Leg Cut", "Leg Style", "Leotard Leg Style"
                udtStyle.LeotardLegStyle = iItemTag
                udtStyleText.LeotardLegStyle = sItemCaption
            ' "Wild Cut" is a toggle that ignores the tag.
            Case "Wild Cut"
                udtStyle.WildCut = Not udtStyle.WildCut
            ' Tiers, flounces and chevrons share NumTiers, so the count holds whichever of these
            ' groups was chosen last.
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
            Case "Integrated Pocket"
                udtStyle.LPocket = iItemTag
                udtStyleText.LPocket = sItemCaption
            ' Each tag from 1 to 5 flips one pleat flag, and other tags do nothing. For example,
            ' tag 3 with SsBoxPleat False leaves it True, and a second tag-3 call returns it to
            ' False.
            Case "Pleats"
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
            ' Belts work the same way: tag 1 flips the front belt and tag 2 flips the back belt.
            Case "Belts"
                Select Case iItemTag
                    Case 1
                        udtStyle.BeltedFront = Not udtStyle.BeltedFront
                    Case 2
                        udtStyle.BeltedBack = Not udtStyle.BeltedBack
                End Select
            ' Waist pleats are set outright, not flipped. Tag 0 clears the flag and every other
            ' tag sets it, so repeating the same choice gives the same result.
            Case "Front Waist Pleats"
                Select Case iItemTag
                    Case 0
                        udtStyle.FWaistPleats = False
                    Case Else
                        udtStyle.FWaistPleats = True
                End Select
            Case "Back Waist Pleats"
                Select Case iItemTag
                    Case 0
                        udtStyle.BWaistPleats = False
                    Case Else
                        udtStyle.BWaistPleats = True
                End Select
            ' This Select has only Case Else, so the placket flag flips on every call whatever the
            ' tag.
            Case "Shoulder Placket"
                Select Case iItemTag
                    Case Else
                        udtStyle.ShoulderPlacket = Not udtStyle.ShoulderPlacket
                End Select
            ' Belt loops flip on each call, the same way as the shoulder placket.
            Case "Belt Loops"
                Select Case iItemTag
                    Case Else
                        udtStyle.BeltLoops = Not udtStyle.BeltLoops
                End Select
            ' A "Skort Panel" selection matches here but leaves both records unchanged.
            Case "Skort Panel"
            ' Knee pleat and pant gusset are tag-independent toggles, like the shoulder placket.
            Case "Knee Pleat"
                Select Case iItemTag
                    Case Else
                        udtStyle.KneePleat = Not udtStyle.KneePleat
                End Select
            Case "Pant Gusset"
                Select Case iItemTag
                    Case Else
                        udtStyle.PantGusset = Not udtStyle.PantGusset
                End Select
        End Select
    End Sub
    '   end VELSANIAUpdateDesignerStyle
    '****************************************************

    '************************************************************************************
    '   FUNCTION NAME: VELSANIAUpdateDesignerDrawings
    '   PURPOSE: generates the drawing based on the garment type and its attributes
    '   PARAMETERS: none
    '   CALLED BY: frmDesigner.lstStyles_Click
    '              cmdSummary_Click
    '              cmdAgain_Click
    '              cmdDelete_Click
    '              cmdCancelDelete_Click
    '              cmdCopy_Click
    'RETURNS: none
    '   CREATED: 11/25/98
    '*************************************************************************************
    '* VELSANIAUpdateDesignerDrawings()
    Friend Sub VELSANIAUpdateDesignerDrawings()

        ' Each listed garment type calls one drawing routine. Type 1 and any other unlisted value
        ' call nothing, so the procedure returns without drawing.
        Select Case giGarmentType
            Case 9
                Call VELSANIAGetAccessoriesDrawing()
            Case 2
                Call VELSANIAGetBlouseDrawing()
            Case 3
                Call VELSANIAGetDressDrawing()
            Case 4
                Call VELSANIAGetJacketDrawing()
            Case 5
                Call VELSANIAGetJumpsuitDrawing()
            Case 6
                Call VELSANIAGetPantsDrawing()
            Case 12
                Call VELSANIAGetSwimwearDrawing()
            Case 8
                Call VELSANIAGetSkirtDrawing()
            Case 13
                Call VELSANIAGetInfantsDrawing()
            Case 15
                Call VELSANIAGetToddlersDrawing()
        End Select

    End Sub
    ' end VELSANIAUpdateDesignerDrawings
    '*******************************************

End Module
