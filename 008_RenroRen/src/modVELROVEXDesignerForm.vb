''' <summary>
''' Handles a click on a designer gallery item and moves through the designer's navigation, choosing
''' what to do from the global garment type giGarmentType. A click first updates the style from the
''' chosen group, tag and caption. A per-garment handler then applies follow-up rules to the shared
''' udtStyle, udtStyleText and udtCount records, and the drawings are redrawn last, so each rule
''' sees the new selection and the redraw sees every rule's result. Picking a "Style" item in most
''' garment handlers restarts the shared navigation state (giNavigation, giNavFlag, gsCurrentNav,
''' gsPreviousNav). The Next, Previous and Sort entry points pass that state to per-garment
''' navigation routines.
''' </summary>
Module modVELROVEXDesignerForm

    ''' <summary>
    ''' When True, the next click on a tops, jackets or sheath item re-enables Next and disables
    ''' Draft, then sets this back to False so that happens only once per setting.
    ''' </summary>
    Private bResetNavButtons As Boolean = False

    ''' <summary>
    ''' Holds the gallery group whose captions are changed. Before each caption change it is pointed
    ''' at the first group of galleryStyle or galleryOptions2, so the instance created here is
    ''' replaced on first use.
    ''' </summary>
    Private GalleryGrp As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    ''' <summary>
    ''' Entry point for a gallery item click. sStyleGroup names the option group, iItemTag is the
    ''' clicked item's tag and sItemCaption its caption text.
    ''' </summary>
    Friend Sub VELROVEXDesignerGalleryItemClick(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        Try
            ' Runs before the garment-specific rules so that they check and adjust the style
            ' record as it stands after this click.
            Call VELROVEXUpdateDesignerStyle(sStyleGroup, iItemTag, sItemCaption)

            ' Tops, jackets and sheath share one handler. The fit garment has no branch, so for it
            ' a click only updates the style and redraws.
            Select Case giGarmentType
                Case dciG_Tops_ID, dciG_Jackets_ID, dciG_Sheath_ID
                    Call VELROVEXSetTopsItems(sStyleGroup, iItemTag)
                    ' One-shot restore of the navigation buttons, checked after the tops handler
                    ' has run, which may itself change navNext for a "Style" click.
                    If bResetNavButtons = True Then
                        navNext.Enabled = True
                        navDraft.Enabled = False
                        bResetNavButtons = False
                    End If
                Case dciG_Dresses_ID
                    Call VELROVEXSetDressesItems(sStyleGroup, iItemTag)
                Case dciG_Jumpsuit_ID
                    Call VELROVEXSetJumpsuitItems(sStyleGroup, iItemTag)
                Case dciG_Pants_ID
                    Call VELROVEXSetPantsItems(sStyleGroup, iItemTag, sItemCaption)
                Case dciG_Skirt_ID
                    Call VELROVEXSetSkirtItems(sStyleGroup, iItemTag)
                Case dciG_Accessories_ID
                    Call VELROVEXSetAccessoriesItems(sStyleGroup)
            End Select

            ' Redraws only after the style update and any garment rules, so the drawings reflect
            ' the final state of this click.
            Call VELROVEXUpdateDesignerDrawings()
        Catch ex As Exception
            ' An exception from any earlier step skips the redraw and is reported under this
            ' method's name.
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follow-up rules for a tops, jackets or sheath click, chosen by group name. Group names must
    ''' match these literals exactly; a group with no case changes nothing here.
    ''' </summary>
    Private Sub VELROVEXSetTopsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            Case "Style" 'Tops style options
                ' ReDim without Preserve clears the navigation history to 41 empty slots (0 to
                ' 40). Slot 0 then holds "Style", so a new style starts its navigation from the
                ' beginning.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                ' Reloads the garment's option counts and initial options before the style name is
                ' copied from the new style text.
                Call VELROVEXSetDesignerGarmentOptions()
                udtStyle.StyleName = udtStyleText.UStyle
                Call ResetStyleName(False)
                Select Case udtStyleText.UStyle
                    ' Next is disabled for these five styles and enabled for every other one, so
                    ' each style pick sets Next again.
                    Case "Deco Cape", "Petal Capelet", "Pleated Capelet", "Crossover Wrap", "Bolero"
                        DirectCast(navNext, DevExpress.XtraBars.BarItem).Enabled = False
                    Case Else
                        DirectCast(navNext, DevExpress.XtraBars.BarItem).Enabled = True
                End Select

            Case "Front Darts"
                ' Dart groups only recalculate their own counts; the neckline groups below also
                ' refresh the neck component counts.
                Call VELROVEXSetFrontDartCounts()
            Case "Back Darts"
                Call VELROVEXSetBackDartCounts()
            Case "Front Neckline"
                Call VELROVEXSetDesignerFrontNeckStyles()
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Neckline"
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Closure"
                Call VELROVEXSetTopsCounts(sStyleGroup)
            Case "Number Front Torso Darts"
                Call VELROVEXSetFrontWaistPleatsEnabled()
            Case "Number Back Torso Darts"
                Call VELROVEXSetBackWaistPleatsEnabled()

            Case "Sleeve Style"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Length"
            ' "Sleeve Length" has an empty case. In VB it does not fall through, so it changes
            ' nothing, while the hemline shape group recounts sleeve components.
            Case "Sleeve Hemline Shape"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Cuff"
                Call VELROVEXSetSleevePlacketCounts()

            Case "Collar Style"
                ' Depending on the collar, either the UClosure or the BClosure is reset to none.
                ' The numeric field and its text are always set together so the two stay in step.
                Select Case udtStyle.CollarStyle
                    Case CollarType.CNoCollar, CollarType.CBaseball, CollarType.CMandarin, CollarType.CStraight
                        udtStyle.UClosure = Closure.CNone
                        udtStyleText.UClosure = "No Closure"
                    Case CollarType.CBowTie, CollarType.CCrossFront, CollarType.CSeparateCollar
                        udtStyle.BClosure = Closure.CNone
                        udtStyleText.BClosure = "No Closure"
                End Select
                ' Checked separately from the Select above, because a long shirt collar clears
                ' neither closure but does change the neck component counts.
                If udtStyle.CollarStyle = CollarType.CLongShirt Then
                    Call VELROVEXSetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                Call VELROVEXSetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                Call VELROVEXSetCollarNotchShapeEnabled()

            Case "Yokes"
                ' Yokes: tag 1 or 2 switches on the front or back yoke only when neither is on
                ' yet. For example, with FYoke and BYoke both False, tag 1 sets FYoke True; if
                ' either is already True, neither flag changes here.
                Select Case iItemTag
                    Case 1 'Front yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.FYoke = True
                        End If
                    Case 2 'Back yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.BYoke = True
                        End If
                End Select
                ' In this handler only, the back neck count flag is kept as the opposite of BYoke,
                ' for every Yokes click whatever the tag.
                udtCount.BNeck = Not udtStyle.BYoke
                ' Yoke and pleat captions are changed in the first group of the style gallery,
                ' while belt captions below use galleryOptions2.
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                Call VELROVEXSetYokeStylesEnabled()

            Case "Peplum Style"
                Call VELROVEXSetPeplumStylesEnabled()

            Case "Closure"
                Call VELROVEXSetUpperHemShapeVisible()

            ' Hemline sweep and treatment only recount. "Hem Shape" also resets the upper hem
            ' shape visibility, as "Closure" does.
            Case "Hemline Sweep", "Hemline Treatment"
                Call VELROVEXSetTopsCounts(sStyleGroup)
            Case "Hem Shape"
                Call VELROVEXSetTopsCounts(sStyleGroup)
                Call VELROVEXSetUpperHemShapeVisible()

            Case "Belts" 'Tops Tunic options
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                Call VELROVEXChangeBeltsCaptions(GalleryGrp, iItemTag)
            'Tops base garment styleline options
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangePleatCaptions(GalleryGrp, iItemTag)

            ' Length groups need no follow-up; the style update and redraw are enough.
            Case "Jacket Length", "Sheath Length"

            'Corset Top
            Case "Strapless Styleline"
                ' A strapless styleline always sets UClosure to none and BClosure to back zipper,
                ' overwriting what the collar rules may have set.
                udtStyle.UClosure = Closure.CNone
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = Closure.CBackZipper
                udtStyleText.BClosure = "Back Zipper"
        End Select
    End Sub

    ''' <summary>
    ''' Dress rules: the same groups as tops plus bodice, waist fit and dress skirt groups. Dart
    ''' groups also recalculate the dress counts after their own dart counts.
    ''' </summary>
    Private Sub VELROVEXSetDressesItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            'Dresses
            Case "Style" 'Dresses style options
                ' Restarts navigation exactly as for tops, but Next is not enabled or disabled
                ' here.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                Call VELROVEXSetDesignerGarmentOptions()
                udtStyle.StyleName = udtStyleText.UStyle
                Call ResetStyleName(False)
            Case "Bodice Length"
                ' Bodice length affects both the dress counts and the dress skirt counts, so both
                ' are recalculated, dress counts first.
                Call VELROVEXSetDressCounts()
                Call VELROVEXSetDressSkirtCounts()
            Case "Front Darts"
                Call VELROVEXSetFrontDartCounts()
                Call VELROVEXSetDressCounts()
            Case "Back Darts"
                Call VELROVEXSetBackDartCounts()
                Call VELROVEXSetDressCounts()
            Case "Front Neckline"
                Call VELROVEXSetDesignerFrontNeckStyles()
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Neckline"
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Closure"
                Call VELROVEXSetTopsCounts(sStyleGroup)
            Case "Number Front Torso Darts"
                Call VELROVEXSetFrontWaistPleatsEnabled()
            Case "Number Back Torso Darts"
                Call VELROVEXSetBackWaistPleatsEnabled()

            Case "Sleeve Style"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Length"
            Case "Sleeve Hemline Shape"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Cuff"
                Call VELROVEXSetSleevePlacketCounts()

            Case "Collar Style"
                Select Case udtStyle.CollarStyle
                    Case CollarType.CNoCollar, CollarType.CBaseball, CollarType.CMandarin, CollarType.CStraight
                        udtStyle.UClosure = Closure.CNone
                        udtStyleText.UClosure = "No Closure"
                    Case CollarType.CBowTie, CollarType.CCrossFront, CollarType.CSeparateCollar
                        udtStyle.BClosure = Closure.CNone
                        udtStyleText.BClosure = "No Closure"
                End Select
                If udtStyle.CollarStyle = CollarType.CLongShirt Then
                    Call VELROVEXSetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                Call VELROVEXSetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                Call VELROVEXSetCollarNotchShapeEnabled()

            Case "Yokes"
                Select Case iItemTag
                    Case 1 'Front yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.FYoke = True
                        End If
                    Case 2 'Back yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.BYoke = True
                        End If
                End Select
                ' Unlike the tops handler, this branch leaves udtCount.BNeck unchanged.
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                Call VELROVEXSetYokeStylesEnabled()

            Case "Peplum Styles"
                Call VELROVEXSetPeplumStylesEnabled()

            'Dresses base garment styleline options
            Case "Waist Fit"
                ' Waist fit recounts the skirt options first, then the skirt waist darts.
                Call VELROVEXSetDressSkirtCounts()
                Call VELROVEXSetDressSkirtWaistDartCounts()

            Case "Closure"
                Call VELROVEXSetUpperHemShapeVisible()

            ' Each of these skirt-part groups triggers the same dress skirt recount.
            Case "Skirt Yoke Style", "Dress Skirt Style", "Hemline Sweep", "Hem Shape", "Hemline Treatment"
                Call VELROVEXSetDressSkirtCounts()

            Case "Belts" 'Tops Tunic options
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                Call VELROVEXChangeBeltsCaptions(GalleryGrp, iItemTag)
            'Tops base garment styleline options
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangePleatCaptions(GalleryGrp, iItemTag)

            Case "Skirt Length"

            'Strapless top variation
            Case "Strapless Styleline"
                udtStyle.UClosure = Closure.CNone
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = Closure.CBackZipper
                udtStyleText.BClosure = "Back Zipper"

            Case "Integrated Pocket"
                ' Pocket values 6, 7, 9 and 10 cap NumFWaistDarts at 1. For example, 3 becomes 1,
                ' while 0 or 1 stay as they are; other pocket values leave the darts alone.
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Jumpsuit rules: the shared bodice groups plus pant groups, with bodice length and the pant
    ''' groups recalculated through VELROVEXSetJumpsuitCounts with the group name.
    ''' </summary>
    Private Sub VELROVEXSetJumpsuitItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            'Jumpsuit
            Case "Style" 'Jumpsuit style options
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                Call VELROVEXSetDesignerGarmentOptions()
                udtStyle.StyleName = udtStyleText.UStyle
                Call ResetStyleName(False)
            Case "Bodice Length"
                Call VELROVEXSetJumpsuitCounts(sStyleGroup)
            Case "Front Darts"
                Call VELROVEXSetFrontDartCounts()
            Case "Back Darts"
                Call VELROVEXSetBackDartCounts()
            Case "Front Neckline"
                Call VELROVEXSetDesignerFrontNeckStyles()
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Neckline"
                Call VELROVEXSetNeckComponentCounts()
            Case "Back Closure"
                Call VELROVEXSetTopsCounts(sStyleGroup)
            Case "Number Front Torso Darts"
                Call VELROVEXSetFrontWaistPleatsEnabled()
            Case "Number Back Torso Darts"
                Call VELROVEXSetBackWaistPleatsEnabled()

            Case "Sleeve Style"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Length"
            Case "Sleeve Hemline Shape"
                Call VELROVEXSetSleeveComponentCounts()
            Case "Sleeve Cuff"
                Call VELROVEXSetSleevePlacketCounts()

            Case "Collar Style"
                Select Case udtStyle.CollarStyle
                    Case CollarType.CNoCollar, CollarType.CBaseball, CollarType.CMandarin, CollarType.CStraight
                        udtStyle.UClosure = Closure.CNone
                        udtStyleText.UClosure = "No Closure"
                    Case CollarType.CBowTie, CollarType.CCrossFront, CollarType.CSeparateCollar
                        udtStyle.BClosure = Closure.CNone
                        udtStyleText.BClosure = "No Closure"
                End Select
                If udtStyle.CollarStyle = CollarType.CLongShirt Then
                    Call VELROVEXSetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                Call VELROVEXSetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                Call VELROVEXSetCollarNotchShapeEnabled()

            Case "Yokes"
                Select Case iItemTag
                    Case 1 'Front yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.FYoke = True
                        End If
                    Case 2 'Back yokes
                        If udtStyle.BYoke = False And udtStyle.FYoke = False Then
                            udtStyle.BYoke = True
                        End If
                End Select
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                Call VELROVEXSetYokeStylesEnabled()

            Case "Belts" 'Tops Tunic options
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                Call VELROVEXChangeBeltsCaptions(GalleryGrp, iItemTag)
            Case "Jumpsuit Pant Style", "Jumpsuit Pant Leg Style", "Hemline"
                Call VELROVEXSetJumpsuitCounts(sStyleGroup)

            Case "Pant Length"
                ' When PantsHemline equals Fullness.CStandard and the length is not the shorts
                ' option, the hemline is cleared: its count flag is set False, its value to
                ' Seam.CNoSeam and its text to "None". With the shorts option it is kept.
                If udtStyle.PantsHemline = Fullness.CStandard And udtStyle.PantLenOption <> giPants_Shorts Then
                    udtCount.PantsHemline = False
                    udtStyle.PantsHemline = Seam.CNoSeam
                    udtStyleText.PantsHemline = "None"
                End If

            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Skirt rules. The style name comes from LStyle here, where the top-type handlers use UStyle.
    ''' </summary>
    Private Sub VELROVEXSetSkirtItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            Case "Style" 'Skirts style options
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                Call VELROVEXSetDesignerGarmentOptions()
                ' Skirt pleat counts are recalculated right after the garment options load, before
                ' the style name is reset.
                Call VELROVEXSetSkirtPleatCounts()
                udtStyle.StyleName = udtStyleText.LStyle
                Call ResetStyleName(False)
            Case "Hemline Treatment", "Skirt Yoke Style", "Inset Hem Style",
                  "Waistline", "Hemline Sweep", "Hem Shape", "Wrap Shape"
                ' Pleat counts are recalculated before the other skirt counts for each of these
                ' groups.
                Call VELROVEXSetSkirtPleatCounts()
                Call VELROVEXSetSkirtCounts(sStyleGroup)

            ' Skirt length has no follow-up.
            Case "Skirt Length"

            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                Call VELROVEXChangePleatCaptions(GalleryGrp, iItemTag)

            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Pants rules. Pant options are recounted with the group name, and the skort panel is set from
    ''' the item tag and caption.
    ''' </summary>
    Private Sub VELROVEXSetPantsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer,
                                 ByVal sItemCaption As String)
        Select Case sStyleGroup
            Case "Style" 'Pants style options
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                Call VELROVEXSetDesignerGarmentOptions()
                udtStyle.StyleName = udtStyleText.LStyle
                ' Style name from LStyle, as for skirts.
                Call ResetStyleName(False)

            Case "Waistline", "Dart Style", "Pant Leg Style", "Hemline"
                Call VELROVEXSetPantCounts(sStyleGroup)

            Case "Skort Panel"
                ' Tag 0 turns the skort panel off and keeps the last wrap shape. Tags 1 to 6 turn
                ' it on and store the tag as the wrap shape with the caption as its text; for
                ' example, tag 3 sets SkortPanel True and SkirtWrapShape 3. Any other tag changes
                ' nothing.
                Select Case iItemTag
                    Case 0
                        udtStyle.SkortPanel = False
                    Case 1 To 6
                        udtStyle.SkortPanel = True
                        udtStyle.SkirtWrapShape = iItemTag
                        udtStyleText.SkirtWrapShape = sItemCaption
                End Select

            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select

            Case "Pant Length"
                ' Same hemline clearing rule as for jumpsuits.
                If udtStyle.PantsHemline = Fullness.CStandard And udtStyle.PantLenOption <> giPants_Shorts Then
                    udtCount.PantsHemline = False
                    udtStyle.PantsHemline = Seam.CNoSeam
                    udtStyleText.PantsHemline = "None"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Accessories react only to a "Style" click.
    ''' </summary>
    Private Sub VELROVEXSetAccessoriesItems(ByVal sStyleGroup As String)
        Select Case sStyleGroup
            Case "Style" 'Accessory style options
                ' The navigation history is not reset here. Back and Next are disabled and only
                ' Draft is left enabled.
                gsCurrentNav = "Style"
                udtStyle.StyleName = udtStyleText.UStyle
                Call ResetStyleName(False)
                navBack.Enabled = False
                navNext.Enabled = False
                navDraft.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Loads option counts for the current garment type, then its initial options, then style
    ''' visibility, in that order. Tops, dresses, jackets, jumpsuits and sheaths share the tops
    ''' initial options and visibility routine. Pants and skirts use their own routines with
    ''' "Style". The fit garment skips the initial options step, and accessories have no branch.
    ''' </summary>
    Friend Sub VELROVEXSetDesignerGarmentOptions()
        Select Case giGarmentType
            Case dciG_Tops_ID
                Call VELROVEXLoadTopsOptionCounts()
                Call VELROVEXSetInitialTopsOptions()
                Call VELROVEXSetStylesVisible()
            Case dciG_Dresses_ID
                Call VELROVEXLoadDressOptionCounts()
                Call VELROVEXSetInitialTopsOptions()
                Call VELROVEXSetStylesVisible()
            Case dciG_Jackets_ID
                Call VELROVEXLoadJacketOptionCounts()
                Call VELROVEXSetInitialTopsOptions()
                Call VELROVEXSetStylesVisible()
            Case dciG_Jumpsuit_ID
                Call VELROVEXLoadJumpsuitOptionCounts()
                Call VELROVEXSetInitialTopsOptions()
                Call VELROVEXSetStylesVisible()
            Case dciG_Pants_ID
                Call VELROVEXLoadPantsOptionCounts()
                Call VELROVEXSetInitialPantsOptions()
                Call VELROVEXSetPantStylesVisible("Style")
            Case dciG_Sheath_ID
                Call VELROVEXLoadSheathOptionCounts()
                Call VELROVEXSetInitialTopsOptions()
                Call VELROVEXSetStylesVisible()
            Case dciG_Skirt_ID
                Call VELROVEXLoadSkirtOptionCounts()
                Call VELROVEXSetInitialSkirtOptions()
                Call VELROVEXSetSkirtStylesVisible("Style")
            Case dciG_FitGarment_ID
                Call VELROVEXLoadFitGarmentOptionCounts()
                Call VELROVEXSetFitGarmentsVisible()
        End Select
    End Sub

    ''' <summary>
    ''' Each branch calls its Get…CurrentNavItem routine before the navigation routine, which is
    ''' then passed gsCurrentNav as it stands after that call. The fit garment and accessories have
    ''' no branch, so Next does nothing for them.
    ''' </summary>
    Friend Sub VELROVEXMoveNext()
        Select Case giGarmentType
            Case dciG_Tops_ID, dciG_Jackets_ID, dciG_Sheath_ID
                Call VELROVEXGetTopsCurrentNavItem()
                Call VELROVEXTopsNavigation(gsCurrentNav)
            Case dciG_Dresses_ID
                Call VELROVEXGetDressCurrentNavItem()
                Call VELROVEXDressesNavigation(gsCurrentNav)
            Case dciG_Jumpsuit_ID
                Call VELROVEXGetJumpsuitCurrentNavItem()
                Call VELROVEXJumpsuitNavigation(gsCurrentNav)
            Case dciG_Pants_ID
                Call VELROVEXGetPantsCurrentNavItem()
                Call VELROVEXPantsNavigation(gsCurrentNav)
            Case dciG_Skirt_ID
                Call VELROVEXGetSkirtCurrentNavItem()
                Call VELROVEXSkirtNavigation(gsCurrentNav)
        End Select
    End Sub

    ''' <summary>
    ''' Passes gsPreviousNav to the garment's navigation routine without the Get…CurrentNavItem step
    ''' used by MoveNext. The fit garment is handled here but accessories are not.
    ''' </summary>
    Friend Sub VELROVEXMovePrevious()
        Select Case giGarmentType
            Case dciG_FitGarment_ID
                Call VELROVEXFitGarmentNavigation(gsPreviousNav)
            Case dciG_Tops_ID, dciG_Jackets_ID, dciG_Sheath_ID
                Call VELROVEXTopsNavigation(gsPreviousNav)
            Case dciG_Dresses_ID
                Call VELROVEXDressesNavigation(gsPreviousNav)
            Case dciG_Jumpsuit_ID
                Call VELROVEXJumpsuitNavigation(gsPreviousNav)
            Case dciG_Pants_ID
                Call VELROVEXPantsNavigation(gsPreviousNav)
            Case dciG_Skirt_ID
                Call VELROVEXSkirtNavigation(gsPreviousNav)
        End Select
    End Sub

    ''' <summary>
    ''' Re-runs the current navigation step for the garment type. sGarmentType is used only by the
    ''' accessories branch.
    ''' </summary>
    Friend Sub VELROVEXSortOptions(ByVal sGarmentType As String)
        Select Case giGarmentType
            Case dciG_FitGarment_ID
                Call VELROVEXFitGarmentNavigation(gsCurrentNav)
            Case dciG_Skirt_ID
                Call VELROVEXSkirtNavigation(gsCurrentNav)
            Case dciG_Pants_ID
                Call VELROVEXPantsNavigation(gsCurrentNav)
            Case dciG_Tops_ID, dciG_Jackets_ID, dciG_Sheath_ID
                Call VELROVEXTopsNavigation(gsCurrentNav)
            Case dciG_Dresses_ID
                Call VELROVEXDressesNavigation(gsCurrentNav)
            Case dciG_Jumpsuit_ID
                Call VELROVEXJumpsuitNavigation(gsCurrentNav)
            Case dciG_Accessories_ID
                ' For accessories, the first group of the style gallery is removed, then the main
                ' styles are reloaded for sGarmentType from gsWDesignerData.
                galleryStyle.Gallery.Groups.RemoveAt(0)
                Call LoadMainStyles(gsWDesignerData, sGarmentType)
        End Select
    End Sub

End Module
