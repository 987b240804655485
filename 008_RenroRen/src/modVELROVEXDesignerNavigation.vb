''' <summary>
''' Turns a navigation item name into the gallery contents for one step of the garment designer,
''' with a separate dispatcher for each garment family: tops, dresses, jumpsuits, skirts, pants and
''' fit garments. Each dispatcher resets navFrame to navPage1 and matches sNavItem against literal
''' step labels. It records the step in modGlobals.gsCurrentNav, fills one or more galleries through
''' the loaders in modVELROVEXDesignerDB or through modGalleryItems.LoadMainStyles, and then calls
''' visibility or enable routines for the loaded step. The tops, dress and jumpsuit dispatchers
''' mostly take their step key from gsPreviousNav. The skirt, pants and fit garment dispatchers
''' record fixed names and skip some steps when the matching modStructures.udtCount flag is False.
''' An exception raised inside a dispatcher's Try is passed to modErrorCodes.GeneralError under that
''' dispatcher's name and does not reach the caller.
''' </summary>
Module modVELROVEXDesignerNavigation
    'Purpose: Navigate through the style sequence and launch their galleries
    Friend Sub VELROVEXTopsNavigation(sNavItem As String)
        ' The tops, dress and jumpsuit subs share this option set; it is passed as the second
        ' argument to every VELROVEXLoadStyleOptions call.
        Dim sOptions As String = "UpperStyleOptions"
        ' The Try begins before the page reset, so even a failure while selecting navPage1 goes to
        ' GeneralError. The pants and fit garment subs select the page before their Try, so the
        ' same failure there would reach the caller.
        Try
            ' Every step starts on navPage1. Steps that fill more than one option gallery select
            ' navPage2 as their last action, and that later assignment wins.
            modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1

            ' All four galleries are hidden before the step's loads run and are shown again
            ' together at the end. A gallery this step does not fill is not cleared here, so it
            ' reappears with its earlier items.
            modControlArrays.galleryStyle.Visible = False
            ' galleryOptions1 to galleryOptions3 are the secondary galleries used by the
            ' multi-gallery steps, such as Yoke Seam and Lapel Style. Single-gallery steps touch
            ' them only through this hide and the show at the end.
            modControlArrays.galleryOptions1.Visible = False
            modControlArrays.galleryOptions2.Visible = False
            modControlArrays.galleryOptions3.Visible = False

            ' Each Case label is the display name of a step. The fourth argument in the loader
            ' calls is a field name that often differs from the label, so "Front Neckline" loads
            ' "FNeck" and "Facings and Lining" loads "Linings". The field names cannot be derived
            ' from the labels, so each pair has to be kept in step by hand.
            Select Case sNavItem
                ' Yokes fills only galleryStyle. Yoke Seam, next, is the two-gallery form and
                ' fills galleryOptions1 and galleryOptions2 instead, leaving galleryStyle with its
                ' earlier items.
                Case "Yokes"
                    ' The step key passed to the loader is gsPreviousNav, not sNavItem, so the
                    ' caller must set gsPreviousNav to this step's name before calling.
                    ' gsCurrentNav then records that same value. Every case in the tops, dress and
                    ' jumpsuit subs follows this rule unless it sets a fixed name.
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' The loader's arguments are, in order: the target gallery, the option set
                    ' held in sOptions, the step key, and the field name, which here is "Yokes".
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Yokes")
                ' In Yoke Seam the seam choices go to galleryOptions1 under the caller-supplied
                ' step key, and the yoke style choices go to galleryOptions2.
                Case "Yoke Seam"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' The seam load runs first. The fixed-key yoke style load that follows leaves
                    ' gsCurrentNav unchanged, so gsCurrentNav still names the seam step when the
                    ' enable routine and the final show run.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "YokeSeam")
                    ' The second gallery is loaded under a fixed step key. Its options therefore
                    ' come from the "Yoke Style" step whatever gsPreviousNav holds; the other
                    ' two-gallery steps follow the same pattern for their second and third
                    ' galleries.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Yoke Style", "YokeStyle")
                    ' VELROVEXSetYokeStylesEnabled is called only after both loads have run.
                    ' Moving it earlier would make it run while galleryOptions2 still holds the
                    ' previous step's items, because the galleries are hidden but not cleared at
                    ' the start.
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetYokeStylesEnabled()

                    'KLUDGE code doesn't work if modGlobals.gsCurrentNav = "YokeStyle"
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Peplum Style puts the peplum choices in galleryOptions1 and belt choices in
                ' galleryOptions2. The belt choices always come from the fixed step key "Belts".
                Case "Peplum Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "PeplumStyle")
                    ' gsCurrentNav stays at the peplum step key even though the belt options come
                    ' from the "Belts" step. In every case in this sub the fixed keys reach only
                    ' the loader and never gsCurrentNav.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Belts", "Belts")
                    ' As with yokes, the peplum enable routine follows both loads and runs before
                    ' the page switch.
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetPeplumStylesEnabled()

                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Strapless Styleline is a single-gallery step with no visibility call, and
                ' navFrame stays on navPage1.
                Case "Strapless Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "StraplessStyleline")
                ' One Case with two labels. "Midriff Style" and "Belt Style" run the same code and
                ' both load the "MidriffStyle" field. The two items therefore differ only in the
                ' gsPreviousNav value the caller supplies as the step key.
                Case "Midriff Style", "Belt Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "MidriffStyle")
                ' The slash is part of the label, so sNavItem must hold exactly "Kimono/Dolman
                ' Underarm Style" to reach this case. The field loaded is "KimonoSeam".
                Case "Kimono/Dolman Underarm Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "KimonoSeam")
                ' Front and back necklines, closures and darts all follow the same three-step
                ' shape: copy the step key, load galleryStyle, then call VELROVEXSetStylesVisible
                ' with no arguments.
                Case "Front Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FNeck")
                    ' VELROVEXSetStylesVisible receives no step argument. Anything it does
                    ' differently for this step can only come from shared state, such as the
                    ' gsCurrentNav value assigned just above.
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BNeck")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                ' Front Closure loads field "UClosure" while Back Closure loads "BClosure". The
                ' front and back field names do not follow one prefix rule, which matters when
                ' adding a new closure step.
                Case "Front Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "UClosure")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BClosure")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Front Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                ' Number Front Torso Darts fills galleryOptions1 with the dart count and
                ' galleryOptions2 with front waist pleats taken from the fixed "Front Waist
                ' Pleats" step.
                Case "Number Front Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumFTorsoDarts")
                    ' VELROVEXSetStylesVisible runs between the two loads: after galleryOptions1 is
                    ' filled and before galleryOptions2 is.
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    ' Example: if gsPreviousNav is "Number Front Torso Darts", galleryOptions1
                    ' gets that step's "NumFTorsoDarts" items. galleryOptions2 gets "FWaistPleats"
                    ' items from the "Front Waist Pleats" step, whatever gsPreviousNav holds.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Front Waist Pleats", "FWaistPleats")
                    ' The pleat enable call comes after the pleat load, as the yoke and peplum
                    ' enable calls do, so it runs against the newly loaded pleat gallery.
                    modVELROVEXSetStylesVisible.VELROVEXSetFrontWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' This mirrors the front torso dart step, using the back field names, the "Back
                ' Waist Pleats" key and the back pleat enable routine.
                Case "Number Back Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumBTorsoDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Back Waist Pleats", "BWaistPleats")
                    modVELROVEXSetStylesVisible.VELROVEXSetBackWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Waist Fit loads galleryStyle and calls no visibility routine afterwards, like
                ' the single-gallery collar, gore and tier steps.
                Case "Waist Fit"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "WaistFit")
                ' Center Back Style is handled here and in the jumpsuit sub but not in the dress
                ' sub. A dress caller passing this label falls through with no load.
                Case "Center Back Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CbStyle")
                ' Each sleeve step loads galleryStyle and then calls one or two routines from
                ' modVELROVEXSetSleevesVisible.
                Case "Sleeve Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveStyle")
                    ' VELROVEXSetSleeveComponentCounts runs before the sleeve visibility call in both
                    ' the style and length steps. Keep that order when adding sleeve steps.
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    ' VELROVEXSetSleeveStylesVisible takes no argument. The length, hem shape and
                    ' cuff routines used by the later sleeve steps are passed gsCurrentNav
                    ' instead.
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveStylesVisible()
                Case "Sleeve Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveLenOption")
                    ' The component count routine runs again here, not only in Sleeve Style.
                    ' Reaching Sleeve Length directly therefore still calls it before the length
                    ' visibility routine.
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    ' The length, hem shape and cuff visibility calls take gsCurrentNav as an
                    ' argument. They therefore rely on gsPreviousNav having been set by the
                    ' caller, just as the load does.
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveLengthVisible(modGlobals.gsCurrentNav)
                ' The hem shape and cuff steps call only their visibility routine, without the
                ' component count call that Sleeve Style and Sleeve Length make first.
                Case "Sleeve Hemline Shape"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveHemShape")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveHemShapeVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Cuff"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveCuff")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveCuffsVisible(modGlobals.gsCurrentNav)
                ' Sleeve Placket runs no visibility or enable routine after its load, so
                ' galleryStyle is shown with whatever state the loader leaves.
                Case "Sleeve Placket"
                    'This method goes to the Sleeve Placket Sleeve Style Tag Chart where it pulls options for the
                    'left and right sleeves.
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' The step key here is the fixed text "Sleeve Placket", not gsCurrentNav, so
                    ' this load does not depend on gsPreviousNav. gsCurrentNav is still copied
                    ' from gsPreviousNav, though.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, "Sleeve Placket", "SleevePlacket")
                ' Collar Style is the only single-gallery collar step that calls a visibility
                ' routine. Styleline, band and roll type load galleryStyle and stop.
                Case "Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyle")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetCollarStylesVisible()
                Case "Collar Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarRollType")
                ' Shawl Collar Style puts shawl types in galleryOptions1 and notch shapes in
                ' galleryOptions2. The notch enable routine runs only after both galleries are
                ' loaded.
                Case "Shawl Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    'Load UDT options
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarShawlType")
                    'KLUDGE code doesn't work if modGlobals.gsCurrentNav = "CollarShawlNotch"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Shawl Notch Shape", "CollarShawlNotch")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetShawlCollarNotchesEnabled()
                    'Enable Next and Draft options 
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Lapel Style is the only step in this sub that fills galleryOptions3. It calls no
                ' enable routine, unlike the shawl, yoke and peplum steps.
                Case "Lapel Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    'Load UDT options
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarLapelStyle")
                    'KLUDGE code doesn't work if modGlobals.gsCurrentNav = "CollarLapelShape"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Lapel Shape", "CollarLapelShape")
                    'KLUDGE code doesn't work if modGlobals.gsCurrentNav = "CollarNotchShape"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions3, sOptions, "Collar Notch Shape", "CollarNotchShape")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' The label here is "Facings and Lining" but the field is "Linings". It is a
                ' single-gallery step with no visibility call.
                Case "Facings and Lining"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Linings")
                ' Train Style is the single-gallery train step. Train Waist, below, is the
                ' two-gallery step that also loads the train hem.
                Case "Train Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "TrainStyle")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Train Waist"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "TrainWaist")
                    ' Each train gallery load is followed by its own VELROVEXSetTrainStyles call, with
                    ' the same field name as the load.
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainWaist")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Train Hem", "TrainHem")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainHem")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Hemline Sweep"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' Hemline sweep has its own loader, which takes neither sOptions nor a step
                    ' key; only the gallery and the style field are passed.
                    modVELROVEXDesignerDB.VELROVEXLoadHemlineSweepStyleOptions(modControlArrays.galleryStyle, "HemSweep")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                ' Hemline Treatment and Hem Shape are single-gallery steps, each followed by the
                ' general styles visibility call.
                Case "Hemline Treatment"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemlineTreatment")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Hem Shape"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemShape")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                ' Pleats loads the "Pleats" field into galleryStyle before it chooses a visibility
                ' routine by garment type.
                Case "Pleats"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Pleats")
                    ' Garment type 7 gets the sheath pleat options; every other type gets the
                    ' upper pleat options.
                    Select Case modGlobals.giGarmentType
                        ' Example: with giGarmentType = 7 only the sheath routine runs. With 2 or
                        ' 4, or any other value, the upper pleat routine runs.
                        Case 7 : modVELROVEXSetUpperOptionsVisible.VELROVEXSetSheathPleatOptionsVisible()
                        Case Else : modVELROVEXSetUpperOptionsVisible.VELROVEXSetUpperPleatOptionsVisible()
                    End Select
                ' Jacket Length calls no visibility routine after loading the "Length" field.
                Case "Jacket Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Length")
                ' Sheath length reads the same "Length" field as jacket length, and also applies
                ' the skirt length visibility rules.
                Case "Sheath Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Length")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtLengthVisible()
                Case "Integrated Pocket"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "IntegratedPocket")
                    ' Garment type 3 shows the dress pocket options; every other garment type
                    ' shows the blouse ones.
                    Select Case modGlobals.giGarmentType
                        ' Example: giGarmentType = 3 takes the dress pocket routine even inside
                        ' the tops sub. Types 2, 4 and 7 all take the blouse routine.
                        Case 3 : modVELROVEXDesignerPockets.VELROVEXSetIntegratedDressPocketsVisible()
                        Case Else : modVELROVEXDesignerPockets.VELROVEXSetIntegratedBlousePocketsVisible()
                    End Select
                Case "Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' Main styles are loaded only for garment types 2, 4 and 7. For any other type
                    ' nothing is loaded, yet gsCurrentNav is still set and the galleries are
                    ' shown.
                    Select Case modGlobals.giGarmentType
                        ' Unlike the option loaders, LoadMainStyles receives no gallery or option
                        ' set. It takes the designer data in gsWDesignerData and a family name.
                        Case 2 : modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Blouse")
                        Case 4 : modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Jacket")
                        Case 7 : modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Sheath")
                    End Select
            End Select
            ' This is reached only when no exception was thrown. If any load or visibility call
            ' fails, the Catch runs instead and all four galleries stay hidden. An sNavItem that
            ' matches no case falls through to here: nothing is loaded, gsCurrentNav keeps its old
            ' value, and the galleries are shown with whatever items they already held.
            modControlArrays.galleryStyle.Visible = True
            modControlArrays.galleryOptions1.Visible = True
            modControlArrays.galleryOptions2.Visible = True
            modControlArrays.galleryOptions3.Visible = True
        Catch ex As Exception
            ' GetCurrentMethod().Name yields this sub's own name, so the error report identifies
            ' which navigation sub failed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives this sub's name and the exception. The Catch does not rethrow,
            ' so the sub returns normally and the caller has no return value or exception telling
            ' it the step failed.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dress steps follow the tops pattern and add bodice, waist, wrap, gore, tier, chevron,
    ''' flounce and skirt steps. Main styles always load as "Dress".
    ''' </summary>
    Friend Sub VELROVEXDressesNavigation(sNavItem As String)
        ' The dress sub uses the same "UpperStyleOptions" set as the tops sub, so both draw their
        ' option lists from one set.
        Dim sOptions As String = "UpperStyleOptions"
        ' The body has the same shape as the tops sub: page reset, hide all four galleries,
        ' dispatch, show all four, with one Catch for the whole body.
        Try
            modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1

            modControlArrays.galleryStyle.Visible = False
            modControlArrays.galleryOptions1.Visible = False
            modControlArrays.galleryOptions2.Visible = False
            modControlArrays.galleryOptions3.Visible = False

            ' Labels handled by the tops sub but absent here, such as Center Back Style, Jacket
            ' Length and Sheath Length, reach no case in this sub. They only hide and reshow the
            ' galleries.
            Select Case sNavItem
                Case "Yokes"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Yokes")
                Case "Yoke Seam"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "YokeSeam")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Yoke Style", "YokeStyle")
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetYokeStylesEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Peplum Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "PeplumStyle")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Belts", "Belts")
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetPeplumStylesEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Midriff Style", "Belt Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "MidriffStyle")
                Case "Kimono/Dolman Underarm Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "KimonoSeam")
                Case "Strapless Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "StraplessStyleline")
                ' Bodice Length loads field "ULength" and then applies the bodice length
                ' visibility routine. The jumpsuit sub repeats this pair.
                Case "Bodice Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "ULength")
                    modVELROVEXSetStylesVisible.VELROVEXSetBodiceLengthOptionsVisible()
                Case "Front Waist Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' The front waist style fills galleryOptions1 and the back waist style fills
                    ' galleryOptions2, so the dress needs both before it moves to navPage2.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "FWaistStyle")
                    ' The back waist style uses the fixed step key "Back Waist Style". This sub
                    ' has no "Back Waist Style" case of its own, so those items are loaded only
                    ' here.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Back Waist Style", "BWaistStyle")
                    ' Here VELROVEXSetStylesVisible runs after both waist galleries are filled.
                    ' The torso dart steps call it between their two loads.
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    ' The page switch is the last action, and no enable routine runs first, unlike
                    ' the torso dart, yoke and peplum steps.
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Wrap Shape"
                    ' Wrap Shape records the fixed name "Wrap Shape" instead of gsPreviousNav, so
                    ' it loads the same options whatever the caller set.
                    modGlobals.gsCurrentNav = "Wrap Shape"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "WrapShape")
                Case "Front Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FNeck")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BNeck")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Front Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "UClosure")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BClosure")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Front Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Back Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Number Front Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumFTorsoDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Front Waist Pleats", "FWaistPleats")
                    modVELROVEXSetStylesVisible.VELROVEXSetFrontWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Number Back Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumBTorsoDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Back Waist Pleats", "BWaistPleats")
                    modVELROVEXSetStylesVisible.VELROVEXSetBackWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Number Front Waist Darts"
                    ' The front and back waist dart steps record their own fixed names instead of
                    ' gsPreviousNav.
                    modGlobals.gsCurrentNav = "Number Front Waist Darts"
                    ' With the fixed name, the loader's step key is always "Number Front Waist
                    ' Darts", and no visibility routine follows.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumFWaistDarts")
                Case "Number Back Waist Darts"
                    modGlobals.gsCurrentNav = "Number Back Waist Darts"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumBWaistDarts")
                Case "Waist Fit"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "WaistFit")
                Case "Sleeve Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveStyle")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveStylesVisible()
                ' This is the same sleeve sequence as in the tops and jumpsuit subs. A change to
                ' the order of the count and visibility calls has to be made in all three subs to
                ' keep them alike.
                Case "Sleeve Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveLenOption")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveLengthVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveHemShape")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveHemShapeVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Cuff"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveCuff")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveCuffsVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Placket"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, "Sleeve Placket", "SleevePlacket")
                Case "Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyle")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetCollarStylesVisible()
                Case "Collar Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarRollType")
                ' The shawl collar step matches the tops version: two loads, the notch enable
                ' routine, then navPage2.
                Case "Shawl Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    'Load UDT options
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarShawlType")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Shawl Notch Shape", "CollarShawlNotch")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetShawlCollarNotchesEnabled()
                    'Enable Next and Draft options 
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Lapel Style fills all three option galleries here too, with no enable routine
                ' before the page switch.
                Case "Lapel Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    'Load UDT options
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarLapelStyle")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Lapel Shape", "CollarLapelShape")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions3, sOptions, "Collar Notch Shape", "CollarNotchShape")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Facings and Lining"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Linings")
                Case "Train Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "TrainStyle")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Train Waist"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "TrainWaist")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainWaist")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Train Hem", "TrainHem")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainHem")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Hemline Sweep"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' Hemline sweep uses its own loader, with no option set or step key.
                    modVELROVEXDesignerDB.VELROVEXLoadHemlineSweepStyleOptions(modControlArrays.galleryStyle, "HemSweep")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Hemline Treatment"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemlineTreatment")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                Case "Hem Shape"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemShape")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                ' Number of Gores loads field "NumGores" into galleryStyle and calls no visibility
                ' routine.
                Case "Number of Gores"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumGores")
                Case "Skirt Yoke Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "YokeSkirt")
                Case "Number of Tiers"
                    ' Tiers and chevrons also record fixed names, unlike the gores and skirt yoke
                    ' steps around them.
                    modGlobals.gsCurrentNav = "Number of Tiers"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumTiers")
                Case "Number of Chevrons"
                    modGlobals.gsCurrentNav = "Number of Chevrons"
                    ' Chevrons use the fixed step name, as Tiers does above.
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumChevrons")
                ' Number of Flounces fills galleryOptions1 with the count and galleryOptions2 with
                ' flounce styles from the fixed "Skirt Flounce Style" step. It then moves to
                ' navPage2 without an enable routine.
                Case "Number of Flounces"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumFlounces")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Skirt Flounce Style", "Flounce")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Inset Hem Style is a single-gallery step with no visibility routine.
                Case "Inset Hem Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "InsetHem")
                ' Dress Skirt Style loads field "SkirtStyle" and uses the dress skirt style
                ' visibility routine rather than the general one.
                Case "Dress Skirt Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SkirtStyle")
                    modVELROVEXSetStylesVisible.VELROVEXSetDressSkirtStylesVisible()
                ' In this sub Pleats does not branch on garment type. It always calls the dress
                ' skirt pleat routine, whereas the tops sub chooses between sheath and upper
                ' routines.
                Case "Pleats"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Pleats")
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetDressSkirtPleatOptionsVisible()
                ' Dress Skirt Length loads field "SkirtLength", while the skirt sub's Skirt Length
                ' step loads "Length". Both then call the same skirt length visibility routine.
                Case "Skirt Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SkirtLength")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtLengthVisible()
                Case "Integrated Pocket"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "IntegratedPocket")
                    ' The garment type check is kept even within the dress sub. A dress whose
                    ' giGarmentType is not 3 therefore gets the blouse pocket routine.
                    Select Case modGlobals.giGarmentType
                        Case 3 : modVELROVEXDesignerPockets.VELROVEXSetIntegratedDressPocketsVisible()
                        Case Else : modVELROVEXDesignerPockets.VELROVEXSetIntegratedBlousePocketsVisible()
                    End Select
                Case "Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' Dress main styles are loaded with no garment type check, unlike the tops
                    ' Style step.
                    modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Dress")
            End Select
            modControlArrays.galleryStyle.Visible = True
            modControlArrays.galleryOptions1.Visible = True
            modControlArrays.galleryOptions2.Visible = True
            modControlArrays.galleryOptions3.Visible = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' As in the tops sub, the error is reported under this sub's own name and not
            ' rethrown.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Jumpsuit steps follow the tops pattern and add pant style, pant leg and pant length steps;
    ''' main styles always load as "Jumpsuit".
    ''' </summary>
    Friend Sub VELROVEXJumpsuitNavigation(sNavItem As String)
        ' Jumpsuits also use "UpperStyleOptions", the same option set as tops and dresses.
        Dim sOptions As String = "UpperStyleOptions"
        Try
            modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1

            modControlArrays.galleryStyle.Visible = False
            modControlArrays.galleryOptions1.Visible = False
            modControlArrays.galleryOptions2.Visible = False
            modControlArrays.galleryOptions3.Visible = False

            ' The jumpsuit labels omit the peplum, wrap, facing, train, gore, tier, chevron,
            ' flounce, pleat and skirt steps. Hem Shape, Hemline Sweep and Hemline Treatment reach
            ' no case here; Hemline is the single hemline step.
            Select Case sNavItem
                Case "Yokes"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Yokes")
                Case "Yoke Seam"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "YokeSeam")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Yoke Style", "YokeStyle")
                    modVELROVEXSetUpperOptionsVisible.VELROVEXSetYokeStylesEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Midriff Style", "Belt Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "MidriffStyle")
                Case "Kimono/Dolman Underarm Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "KimonoSeam")
                Case "Strapless Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "StraplessStyleline")
                ' Bodice Length repeats the dress pair: field "ULength" followed by the bodice
                ' length visibility routine.
                Case "Bodice Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "ULength")
                    modVELROVEXSetStylesVisible.VELROVEXSetBodiceLengthOptionsVisible()
                Case "Front Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FNeck")
                    ' The neckline, closure, dart, hemline and pant steps use the jumpsuit
                    ' visibility rules. The torso dart steps below use the general
                    ' VELROVEXSetStylesVisible instead.
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Back Neckline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BNeck")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Front Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "UClosure")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Back Closure"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BClosure")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Front Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FDarts")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Back Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BDarts")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Number Front Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumFTorsoDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Front Waist Pleats", "FWaistPleats")
                    modVELROVEXSetStylesVisible.VELROVEXSetFrontWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Number Back Torso Darts"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumBTorsoDarts")
                    modVELROVEXSetStylesVisible.VELROVEXSetStylesVisible()
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Back Waist Pleats", "BWaistPleats")
                    modVELROVEXSetStylesVisible.VELROVEXSetBackWaistPleatsEnabled()
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' As in the dress sub, the waist dart steps set fixed names and call no visibility
                ' routine.
                Case "Number Front Waist Darts"
                    modGlobals.gsCurrentNav = "Number Front Waist Darts"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumFWaistDarts")
                Case "Number Back Waist Darts"
                    modGlobals.gsCurrentNav = "Number Back Waist Darts"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumBWaistDarts")
                Case "Waist Fit"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "WaistFit")
                ' Center Back Style is handled here as in the tops sub, loading field "CbStyle"
                ' with no visibility call.
                Case "Center Back Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CbStyle")
                Case "Sleeve Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveStyle")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveStylesVisible()
                Case "Sleeve Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveLenOption")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveComponentCounts()
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveLengthVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveHemShape")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveHemShapeVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Cuff"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SleeveCuff")
                    modVELROVEXSetSleevesVisible.VELROVEXSetSleeveCuffsVisible(modGlobals.gsCurrentNav)
                Case "Sleeve Placket"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, "Sleeve Placket", "SleevePlacket")
                Case "Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyle")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetCollarStylesVisible()
                Case "Collar Styleline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarBand")
                Case "Collar Roll Type"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CollarRollType")
                Case "Shawl Collar Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    'Load UDT options
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarShawlType")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Shawl Notch Shape", "CollarShawlNotch")
                    modVELROVEXSetNecklinesVisible.VELROVEXSetShawlCollarNotchesEnabled()
                    'Enable Next and Draft options 
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Lapel Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "CollarLapelStyle")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Lapel Shape", "CollarLapelShape")
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions3, sOptions, "Collar Notch Shape", "CollarNotchShape")
                    ' Lapel style fills three option galleries and then moves to navPage2, like
                    ' the other multi-gallery steps.
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Hemline loads field "Hemline" and applies the jumpsuit visibility routine. The
                ' pants sub loads the same field, but from the "PantsOptions" set.
                Case "Hemline"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Hemline")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                Case "Jumpsuit Pant Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    ' Pant style uses its own jumpsuit loader, with no option set or step key.
                    modVELROVEXDesignerDB.VELROVEXLoadJumpsuitPantStyles(modControlArrays.galleryStyle, "PantStyle")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                ' Pant Leg Style uses the ordinary loader with the shared option set and the
                ' caller's step key, unlike Pant Style above.
                Case "Jumpsuit Pant Leg Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "PantLegStyle")
                    modVELROVEXSetJumpsuitStylesVisible.VELROVEXSetJumpsuitStylesVisible()
                ' Pant Length is the only pant step in this sub without the jumpsuit visibility
                ' call.
                Case "Pant Length"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "PantLength")
                ' Unlike the tops and dress subs, the jumpsuit pocket step does not branch on
                ' garment type. It always uses the jumpsuit pocket routine.
                Case "Integrated Pocket"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "IntegratedPocket")
                    modVELROVEXDesignerPockets.VELROVEXSetIntegratedJumpsuitPocketsVisible()
                    ' Integrated pocket ends the jumpsuit sequence: Next is disabled and Draft
                    ' enabled directly, and the frame stays on navPage1.
                    modControlArrays.navNext.Enabled = False
                    modControlArrays.navDraft.Enabled = True
                Case "Style"
                    modGlobals.gsCurrentNav = modGlobals.gsPreviousNav
                    modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Jumpsuit")
            End Select
            ' All four galleries are shown again, including after Integrated Pocket, which changes
            ' the buttons directly and leaves navFrame on navPage1.
            modControlArrays.galleryStyle.Visible = True
            modControlArrays.galleryOptions1.Visible = True
            modControlArrays.galleryOptions2.Visible = True
            modControlArrays.galleryOptions3.Visible = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error goes to GeneralError under this sub's name and is not rethrown to the
            ' caller.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Skirt navigation records each step under a fixed name, not gsPreviousNav, so it does not
    ''' depend on the caller having set gsPreviousNav.
    ''' </summary>
    Friend Sub VELROVEXSkirtNavigation(sNavItem As String)
        ' Skirts use their own option set, passed to every load in this sub.
        Dim sOptions As String = "SkirtOptions"
        ' The Try begins before the page reset, as in the upper-garment subs, so a failure while
        ' selecting navPage1 still reaches GeneralError.
        Try

            modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1
            ' Only galleryStyle is hidden and shown again in this sub. Train Waist and Number of
            ' Flounces fill galleryOptions1 and galleryOptions2, and their visibility is not
            ' changed here.
            modControlArrays.galleryStyle.Visible = False

            ' No skirt case copies gsPreviousNav. Each case either assigns its own fixed name or,
            ' when a udtCount guard fails, leaves gsCurrentNav untouched.
            Select Case sNavItem
                Case "Waistline"
                    ' Waistline, Closure and Hemline Sweep load only when the matching udtCount
                    ' flag is True. When it is False, gsCurrentNav keeps its old value and
                    ' galleryStyle is shown again with its previous items.
                    If modStructures.udtCount.LWaist = True Then
                        modGlobals.gsCurrentNav = "Waistline"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Waistline")
                        modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("Waistline")
                    End If
                Case "Closure"
                    If modStructures.udtCount.LClosure = True Then
                        modGlobals.gsCurrentNav = "Closure"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Closure")
                        modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("Closure")
                    End If
                ' The guard reads udtCount.HemlineSweep. The load then uses the ordinary option
                ' loader with field "HemSweep", not the dedicated hemline sweep loader that the
                ' tops and dress subs call.
                Case "Hemline Sweep"
                    If modStructures.udtCount.HemlineSweep = True Then
                        modGlobals.gsCurrentNav = "Hemline Sweep"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemSweep")
                        modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("HemSweep")
                    End If
                ' The waist dart steps here are unguarded, and each passes its own field name to
                ' VELROVEXSetSkirtStylesVisible.
                Case "Number Back Waist Darts"
                    modGlobals.gsCurrentNav = "Number Back Waist Darts"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumBWaistDarts")
                    ' In most skirt steps, VELROVEXSetSkirtStylesVisible receives the same text as
                    ' the loader's field argument, for example "NumBWaistDarts" for both here.
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("NumBWaistDarts")
                Case "Number Front Waist Darts"
                    modGlobals.gsCurrentNav = "Number Front Waist Darts"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumFWaistDarts")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("NumFWaistDarts")
                Case "Hem Shape"
                    modGlobals.gsCurrentNav = "Hem Shape"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "HemShape")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("HemShape")
                Case "Hemline Treatment"
                    modGlobals.gsCurrentNav = "Hemline Treatment"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Hemline")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("HemlineTreatment")
                ' A skirt pocket uses the skirt visibility routine with "IntegratedPocket" rather
                ' than the pocket routines called by the upper-garment subs.
                Case "Integrated Pocket"
                    modGlobals.gsCurrentNav = "Integrated Pocket"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "IntegratedPocket")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("IntegratedPocket")
                Case "Skirt Length"
                    ' Skirt length loads the "Length" field and applies only the skirt length
                    ' visibility, not VELROVEXSetSkirtStylesVisible.
                    modGlobals.gsCurrentNav = "Skirt Length"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Length")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtLengthVisible()
                ' Train Style uses the general skirt visibility routine. Train Waist, below, calls
                ' VELROVEXSetTrainStyles after each of its loads instead.
                Case "Train Style"
                    modGlobals.gsCurrentNav = "Train Style"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "TrainStyle")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("TrainStyle")
                ' Train Waist and Number of Flounces are the only skirt steps that fill the option
                ' galleries rather than galleryStyle.
                Case "Train Waist"
                    modGlobals.gsCurrentNav = "Train Waist"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "TrainWaist")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainWaist")
                    ' The train hem load uses the fixed step key "Train Hem", while gsCurrentNav
                    ' stays "Train Waist".
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Train Hem", "TrainHem")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetTrainStyles("TrainHem")
                    ' Train Waist fills both option galleries and then moves to navPage2, which
                    ' the later assignment keeps.
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                ' Pleats here has no garment type branch and uses the skirt visibility routine
                ' with "Pleats".
                Case "Pleats"
                    modGlobals.gsCurrentNav = "Pleats"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Pleats")
                    modVELROVEXSetSkirtsVisible.VELROVEXSetSkirtStylesVisible("Pleats")
                ' The gores, skirt yoke, tiers, chevrons, inset hem and wrap steps load
                ' galleryStyle and call no visibility routine afterwards.
                Case "Number of Gores"
                    modGlobals.gsCurrentNav = "Number of Gores"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumGores")
                Case "Skirt Yoke Style"
                    modGlobals.gsCurrentNav = "Skirt Yoke Style"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "YokeSkirt")
                Case "Number of Tiers"
                    modGlobals.gsCurrentNav = "Number of Tiers"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumTiers")
                Case "Number of Chevrons"
                    modGlobals.gsCurrentNav = "Number of Chevrons"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumChevrons")
                Case "Number of Flounces"
                    ' Flounces record a fixed name here, whereas the dress sub copies
                    ' gsPreviousNav for the same step.
                    modGlobals.gsCurrentNav = "Number of Flounces"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions1, sOptions, modGlobals.gsCurrentNav, "NumFlounces")
                    ' KLUDGE code doesn't work if vLongNextItem = "FlounceStyle"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryOptions2, sOptions, "Skirt Flounce Style", "Flounce")
                    'Enable Next and Draft options
                    modControlArrays.navFrame.SelectedPage = modControlArrays.navPage2
                Case "Inset Hem Style"
                    modGlobals.gsCurrentNav = "Inset Hem Style"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "InsetHem")
                ' Wrap Shape sets the same fixed name and field as the dress Wrap Shape step, but
                ' reads from the "SkirtOptions" set.
                Case "Wrap Shape"
                    modGlobals.gsCurrentNav = "Wrap Shape"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "WrapShape")
                ' Style sets gsCurrentNav to the fixed text "Style" and loads main styles for the
                ' "Skirt" family, with no garment type check.
                Case "Style"
                    modGlobals.gsCurrentNav = "Style"
                    modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Skirt")
            End Select
            ' This runs only when no exception occurred. A failed load leaves galleryStyle hidden
            ' until a later step shows it again.
            modControlArrays.galleryStyle.Visible = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported under this sub's own name and the sub returns normally.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pants navigation also uses fixed step names. It never hides or shows a gallery, so
    ''' visibility is left to the pant visibility calls and to earlier state.
    ''' </summary>
    Friend Sub VELROVEXPantsNavigation(sNavItem As String)
        ' Pants use their own option set, passed to every VELROVEXLoadStyleOptions call in this sub.
        Dim sOptions As String = "PantsOptions"
        ' This runs before the Try, so an exception from selecting the page reaches the caller
        ' rather than GeneralError.
        modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1
        ' The Try covers only the dispatch. Each case either assigns a fixed name and loads
        ' galleryStyle, or does nothing when its guard fails.
        Try
            Select Case sNavItem
                ' Crotch Cut passes the field name "CrotchCut" to both the loader and
                ' VELROVEXSetPantStylesVisible. Every pant step here follows this pairing except
                ' Skort Panel and Style.
                Case "Crotch Cut"
                    modGlobals.gsCurrentNav = "Crotch Cut"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "CrotchCut")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("CrotchCut")
                ' Waistline uses the same udtCount.LWaist guard as the skirt Waistline step. When
                ' it fails, neither gsCurrentNav nor galleryStyle changes.
                Case "Waistline"
                    If modStructures.udtCount.LWaist = True Then
                        modGlobals.gsCurrentNav = "Waistline"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Waistline")
                        modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("Waistline")
                    End If
                Case "Dart Style"
                    modGlobals.gsCurrentNav = "Dart Style"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "DartStyle")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("DartStyle")
                Case "Pant Leg Style"
                    modGlobals.gsCurrentNav = "Pant Leg Style"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "PantLegStyle")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("PantLegStyle")
                Case "Pant Length"
                    modStructures.udtStyle.PantLenOption = modStructures.udtStyle.PantLenOption
                    modGlobals.gsCurrentNav = "Pant Length"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "PantLength")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("PantLength")
                Case "Number Front Waist Darts"
                    ' Front waist darts load only if every condition holds:
                    ' udtCount.NumFWaistDarts is True, LDarts is not 3, the style text is not
                    ' "Culottes", and LWaist is none of 3, 5, 7, 8, 9 or 11. VB "And" evaluates
                    ' every operand, so all of these fields are read even after one test fails.
                    ' When the test fails nothing is loaded and gsCurrentNav keeps its previous
                    ' value.
                    If modStructures.udtCount.NumFWaistDarts = True And modStructures.udtStyle.LDarts <> 3 And modStructures.udtStyleText.LStyle <> "Culottes" And
                       modStructures.udtStyle.LWaist <> 3 And modStructures.udtStyle.LWaist <> 7 And modStructures.udtStyle.LWaist <> 8 And modStructures.udtStyle.LWaist <> 5 And
                       modStructures.udtStyle.LWaist <> 9 And modStructures.udtStyle.LWaist <> 11 Then
                        ' Example: with NumFWaistDarts True, LDarts 2, an LStyle other than
                        ' "Culottes" and LWaist 4, every test passes and the step loads. Changing
                        ' only LWaist to 5 makes the test fail, and nothing happens.
                        modGlobals.gsCurrentNav = "Number Front Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumFWaistDarts")
                        modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("NumFWaistDarts")
                    End If
                Case "Number Back Waist Darts"
                    ' This is the same test as for front waist darts, except that LDarts 4 also
                    ' blocks the back darts.
                    If modStructures.udtCount.NumBWaistDarts = True And modStructures.udtStyle.LDarts <> 3 And modStructures.udtStyle.LDarts <> 4 And modStructures.udtStyleText.LStyle <> "Culottes" And
                       modStructures.udtStyle.LWaist <> 3 And modStructures.udtStyle.LWaist <> 7 And modStructures.udtStyle.LWaist <> 8 And modStructures.udtStyle.LWaist <> 5 And
                       modStructures.udtStyle.LWaist <> 9 And modStructures.udtStyle.LWaist <> 11 Then
                        ' Example: LDarts = 4, with the other fields passing, loads front waist
                        ' darts but not back waist darts.
                        modGlobals.gsCurrentNav = "Number Back Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "NumBWaistDarts")
                        modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("NumBWaistDarts")
                    End If
                Case "Closure"
                    If modStructures.udtCount.LClosure = True Then
                        modGlobals.gsCurrentNav = "Closure"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Closure")
                        modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("Closure")
                    End If
                ' Hemline in pants sets a fixed name and uses the pant visibility routine with
                ' "Hemline".
                Case "Hemline"
                    modGlobals.gsCurrentNav = "Hemline"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "Hemline")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("Hemline")
                ' Skort panel loads without a pant visibility call, unlike the other pant steps.
                Case "Skort Panel"
                    modGlobals.gsCurrentNav = "Skort Panel"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "SkortPanel")
                Case "Integrated Pocket"
                    modGlobals.gsCurrentNav = "Integrated Pocket"
                    modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "IntegratedPocket")
                    modVELROVEXSetPantsVisible.VELROVEXSetPantStylesVisible("IntegratedPocket")
                ' Main styles load for the "Pants" family, and gsCurrentNav becomes the fixed text
                ' "Style", as in the skirt sub.
                Case "Style"
                    modGlobals.gsCurrentNav = "Style"
                    modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "Pants")
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' As elsewhere, the exception stops here and the sub returns normally.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fit garment navigation uses fixed step names and never hides or shows a gallery. Every step
    ''' except Style loads only when its udtCount flag is True.
    ''' </summary>
    Friend Sub VELROVEXFitGarmentNavigation(sNavItem As String)
        ' Fit garments use their own option set. The torso dart steps do not pass it, because they
        ' use the fit garment dart loader.
        Dim sOptions As String = "FitGarmentOptions"
        ' The page is selected outside the Try, as in the pants sub, and no gallery is hidden
        ' before the dispatch.
        modControlArrays.navFrame.SelectedPage = modControlArrays.navPage1
        Try
            ' The labels handled here are Style, Back Darts and four dart-count items. Any other
            ' label, such as Front Darts, matches no case and leaves gsCurrentNav unchanged.
            Select Case sNavItem
                Case "Style"
                    modGlobals.gsCurrentNav = "Style"
                    modGalleryItems.LoadMainStyles(modGlobals.gsWDesignerData, "FitGarment")
                Case "Back Darts"
                    ' Back darts load only when udtCount.BDarts is True, and no visibility call
                    ' follows the load.
                    If modStructures.udtCount.BDarts = True Then
                        modGlobals.gsCurrentNav = "Back Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BDarts")
                    End If
                ' The torso dart item is recorded under the waist dart step: gsCurrentNav becomes
                ' "Number Front Waist Darts", not the torso name. Its options come from
                ' VELROVEXLoadFitGarmentDartOptions, which takes no option set or step key.
                Case "Number Front Torso Darts"
                    'Load Fit Garment Styles
                    If modStructures.udtCount.NumFWaistDarts = True Then
                        ' The step name stays "Number Front Waist Darts" even though sNavItem was
                        ' the torso item.
                        modGlobals.gsCurrentNav = "Number Front Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadFitGarmentDartOptions(modControlArrays.galleryStyle, "FWaistDarts")
                        ' After either torso dart load, VELROVEXSetFitGarmentsVisible runs with no
                        ' argument, so the front and back dart steps share one visibility routine.
                        modVELROVEXSetStylesVisible.VELROVEXSetFitGarmentsVisible()
                    End If
                ' As with the front torso darts, this item records "Number Back Waist Darts" and
                ' uses the fit garment dart loader.
                Case "Number Back Torso Darts"
                    'Load Fit Garment Styles
                    If modStructures.udtCount.NumBWaistDarts = True Then
                        modGlobals.gsCurrentNav = "Number Back Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadFitGarmentDartOptions(modControlArrays.galleryStyle, "BWaistDarts")
                        modVELROVEXSetStylesVisible.VELROVEXSetFitGarmentsVisible()
                        'Enable Next and Draft options
                        modControlArrays.navBack.Enabled = True
                        ' Back torso darts end the fit garment sequence: Back is enabled, Next
                        ' disabled and Draft enabled. All three changes are inside the guard, so a
                        ' False flag changes none of the buttons.
                        modControlArrays.navNext.Enabled = False
                        modControlArrays.navDraft.Enabled = True
                    End If
                ' The waist dart items use the ordinary loader with "FitGarmentOptions" and field
                ' "FWaistDarts". The torso items record the same gsCurrentNav but load through the
                ' fit garment dart loader.
                Case "Number Front Waist Darts"
                    If modStructures.udtCount.NumFWaistDarts = True Then
                        modGlobals.gsCurrentNav = "Number Front Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "FWaistDarts")
                        modVELROVEXSetStylesVisible.VELROVEXSetFitGarmentsVisible()
                    End If
                ' Number Back Waist Darts ends the sequence the same way as the back torso item,
                ' changing Back, Next and Draft only when the guard passes.
                Case "Number Back Waist Darts"
                    If modStructures.udtCount.NumBWaistDarts = True Then
                        modGlobals.gsCurrentNav = "Number Back Waist Darts"
                        modVELROVEXDesignerDB.VELROVEXLoadStyleOptions(modControlArrays.galleryStyle, sOptions, modGlobals.gsCurrentNav, "BWaistDarts")
                        modVELROVEXSetStylesVisible.VELROVEXSetFitGarmentsVisible()
                        'Enable Next and Draft options
                        modControlArrays.navBack.Enabled = True
                        modControlArrays.navNext.Enabled = False
                        modControlArrays.navDraft.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is reported under this sub's own name and the sub returns normally.
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
