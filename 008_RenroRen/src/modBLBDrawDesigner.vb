' Records a designer's style choices into two parallel global records, numeric tags in udtStyle
' and display captions in udtStyleText, and starts the drawing routine for the current garment
' type. BLBUpdateDesignerStyle maps a group name to a field in two passes: first a Select keyed on
' giGarmentType, then a Select on the group name alone that runs for every garment type. A group
' name matched in both passes is written twice, and where the two passes target different fields
' both are filled. Both methods read giGarmentType, so it must be set before either is called.
' Storing a choice does not redraw; the caller must also call BLBUpdateDesignerDrawings.
Option Strict Off
Option Explicit On

Module modBLBDrawDesigner
''' <summary>
''' Built once, when the module's fields are first initialized, so a later change to gsSystemPath
''' does not change this path.
''' </summary>
Dim sHTMLName As String = gsSystemPath & "\Contents\HTML\Summary.htm"
    ''' <summary>
    ''' Stores one picked option. iItemTag is the option's numeric code and sItemCaption its visible
    ''' text; most branches write both into matching fields so the two records stay in step. Group
    ''' names are matched exactly and case-sensitively; an unknown name or garment type changes
    ''' nothing.
    ''' </summary>
    Friend Sub BLBUpdateDesignerStyle(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        
        ' Garment-specific pass. A garment type that matches no case skips straight to the shared
        ' pass below.
        Select Case giGarmentType
            ' Handles only "Style" and "Bra Cup Shape"; every other group for this type falls
            ' through to the shared pass.
            Case 1
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Bra Cup Shape"
                        udtStyle.BraCupShape = iItemTag
                        udtStyleText.BraCupShape = sItemCaption
                End Select
                
            Case MODULETYPE_FOUNDATION
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Upper Cup Style"
                        udtStyle.BraUpperCupStyle = iItemTag
                        udtStyleText.BraUpperCupStyle = sItemCaption
                    Case "Number of Cup Seams"
                        udtStyle.BraNumCupSeams = iItemTag
                        udtStyleText.BraNumCupSeams = sItemCaption
                    Case "Bra Cup Seamline"
                        udtStyle.BraCupSeam = iItemTag
                        udtStyleText.BraCupSeam = sItemCaption
                    Case "Bra Back Style"
                        udtStyle.BraBackStyle = iItemTag
                        udtStyleText.BraBackStyle = sItemCaption
                    Case "Lower Bra Band"
                        udtStyle.BraLowerBand = iItemTag
                        udtStyleText.BraLowerBand = sItemCaption
                    Case "Bra Cup Shape"
                        udtStyle.BraCupShape = iItemTag
                        udtStyleText.BraCupShape = sItemCaption
                    Case "Bra Closure"
                        udtStyle.BraClosure = iItemTag
                        udtStyleText.BraClosure = sItemCaption
                    Case "Styleline"
                        udtStyle.Styleline = iItemTag
                        udtStyleText.Styleline = sItemCaption
                    ' Both names share the leg-style field. The shared pass also matches "Leg
                    ' Style" and writes the same values again, so the result is unchanged.
                    Case "Leg Style", "Panty Leg Style"
                        udtStyle.LeotardLegStyle = iItemTag
                        udtStyleText.LeotardLegStyle = sItemCaption
                    Case "Strap Style"
                        udtStyle.StrapStyle = iItemTag
                        udtStyleText.StrapStyle = sItemCaption
                    ' The shared pass writes this field again with the same values; "Strap Style"
                    ' and "Styleline" are repeated the same way.
                    Case "Panty Style"
                        udtStyle.PantyStyle = iItemTag
                        udtStyleText.PantyStyle = sItemCaption
                    ' The panty styleline code is kept in the LDarts field, not in a field of its
                    ' own.
                    Case "Panty Styleline"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select
                
            Case MODULETYPE_ACTIVEWEAR
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    Case "Bodice Style"
                        udtStyle.BodiceStyle = iItemTag
                        udtStyleText.BodiceStyle = sItemCaption
                    ' "Pant Style" and "Skirt Style" both write LStyle, so whichever is picked
                    ' last replaces the other.
                    Case "Pant Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Pant Leg Style"
                        udtStyle.PantLegStyle = iItemTag
                        udtStyleText.PantLegStyle = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                    Case "Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Length"
                        udtStyle.SheathLenOption = iItemTag
                        udtStyleText.SheathLenOption = sItemCaption
                    Case "Skirt Length"
                        udtStyle.SkirtLenOption = iItemTag
                        udtStyleText.SkirtLenOption = sItemCaption
                    ' One closure choice fills both the upper and the lower closure fields with
                    ' the same tag and caption.
                    Case "Front Closure", "Closure"
                        udtStyle.UClosure = iItemTag
                        udtStyleText.UClosure = sItemCaption
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Hemline"
                        udtStyle.HemlineTreatment = iItemTag
                        udtStyleText.HemlineTreatment = sItemCaption
                    Case "Panty Styleline"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select
                
            Case 6
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                    Case "Pant Length"
                        udtStyle.PantLenOption = iItemTag
                        udtStyleText.PantLenOption = sItemCaption
                    Case "Closure"
                        udtStyle.LClosure = iItemTag
                        udtStyleText.LClosure = sItemCaption
                    Case "Hemline"
                        udtStyle.HemlineTreatment = iItemTag
                        udtStyleText.HemlineTreatment = sItemCaption
                    ' "Dart Style" and "Panty Styleline" both write LDarts, so the later pick
                    ' wins.
                    Case "Dart Style"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                    Case "Leg Style", "Panty Leg Style"
                        udtStyle.LeotardLegStyle = iItemTag
                        udtStyleText.LeotardLegStyle = sItemCaption
                    Case "Panty Styleline"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                End Select
                
            Case 12
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                    ' For this garment type, "Waistline" is also matched by the shared pass below.
                    ' For example, tag 3 with caption "Natural" ends with ULength = 3 and LWaist =
                    ' 3, with "Natural" in both ULength and LWaistline of the caption record.
                    Case "Waistline"
                        udtStyle.ULength = iItemTag
                        udtStyleText.ULength = sItemCaption
                    ' Here a styleline pick sets both dart fields. The shared pass then also
                    ' matches "Styleline" and sets the Styleline field, so three fields carry the
                    ' same tag.
                    Case "Styleline"
                        udtStyle.FDarts = iItemTag
                        udtStyleText.FDarts = sItemCaption
                        udtStyle.BDarts = iItemTag
                        udtStyleText.BDarts = sItemCaption
                    Case "Bodice Style"
                        udtStyle.BodiceStyle = iItemTag
                        udtStyleText.BodiceStyle = sItemCaption
                    ' The back style is stored in the back neckline field, the same field the
                    ' shared "Back Neckline" group writes.
                    Case "Back Style"
                        udtStyle.BNeckline = iItemTag
                        udtStyleText.BNeckline = sItemCaption
                    Case "Panty Styleline"
                        udtStyle.LDarts = iItemTag
                        udtStyleText.LDarts = sItemCaption
                    Case "Skirt Style"
                        udtStyle.LStyle = iItemTag
                        udtStyleText.LStyle = sItemCaption
                End Select
                
            Case 8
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
                
            ' Only "Style" is specific to this type; all other groups rely on the shared pass.
            Case 9
                Select Case sStyleGroup
                    Case "Style"
                        udtStyle.UStyle = iItemTag
                        udtStyleText.UStyle = sItemCaption
                End Select
        End Select
            
        ' Shared pass. It runs after the garment-specific pass for every garment type, including
        ' types not listed above, so groups common to many garments are handled once here.
        Select Case sStyleGroup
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
            ' The tag goes to LWaist but the caption goes to LWaistline, so the numeric and text
            ' records use different field names for this choice.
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
            Case "Collar Style"
                udtStyle.CollarStyle = iItemTag
                udtStyleText.CollarStyle = sItemCaption
            Case "Collar Roll Type"
                udtStyle.CollarRollType = iItemTag
                udtStyleText.CollarRollType = sItemCaption
            Case "Collar Style Line"
                udtStyle.CollarStyleLine = iItemTag
                udtStyleText.CollarStyleLine = sItemCaption
            ' Tag 0 clears the band and any other tag, negative ones included, sets it. No caption
            ' is stored, so the caption record keeps whatever it held before.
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
            Case "Sleeve Length"
                udtStyle.SleeveLenOption = iItemTag
                udtStyleText.SleeveLenOption = sItemCaption
            Case "Center Back Style"
                udtStyle.CbBackStyle = iItemTag
                udtStyleText.CbBackStyle = sItemCaption
            Case "Strapless Styleline", "Styleline"
                udtStyle.Styleline = iItemTag
                udtStyleText.Styleline = sItemCaption
            Case "Strap Style"
                udtStyle.StrapStyle = iItemTag
                udtStyleText.StrapStyle = sItemCaption
            Case "Pant Leg Style"
                udtStyle.PantLegStyle = iItemTag
                udtStyleText.PantLegStyle = sItemCaption
            Case "Leotard Leg Cut", "Leg Style"
                udtStyle.LeotardLegStyle = iItemTag
                udtStyleText.LeotardLegStyle = sItemCaption
            ' Toggles rather than sets: the tag is ignored and each call flips the flag. Two calls
            ' for one click would leave it unchanged. No caption is stored.
            Case "Wild Cut"
                udtStyle.WildCut = Not udtStyle.WildCut
            Case "Hem Shape"
                udtStyle.HemShape = iItemTag
                udtStyleText.HemShape = sItemCaption
            Case "Hemline Treatment"
                udtStyle.HemlineTreatment = iItemTag
                udtStyleText.HemlineTreatment = sItemCaption
            Case "Integrated Pocket"
                udtStyle.LPocket = iItemTag
                udtStyleText.LPocket = sItemCaption
        End Select
    End Sub
    
    ''' <summary>
    ''' Starts the drawing routine that matches giGarmentType. Only these three garment types have a
    ''' routine here; any other value returns without drawing. It does not read the tag or caption
    ''' passed to BLBUpdateDesignerStyle, so call it after the style records are updated.
    ''' </summary>
    Friend Sub BLBUpdateDesignerDrawings()
        Select Case giGarmentType
            Case MODULETYPE_FOUNDATION
                Call BLBGetFoundationDrawing()
            Case MODULETYPE_ACTIVEWEAR
                Call BLBGetActivewearDrawing()
            Case 12
                Call BLBGetSwimwearDrawing()
        End Select
    End Sub
End Module
