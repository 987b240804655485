''' <summary>
''' Routes a selected navigation item to the style galleries for one garment family. Each Friend Sub
''' takes the item text and picks the matching Case. It then fills one to three galleries through
''' VELSANIALoadStyleOptions or a specialised loader, and may follow up with a routine that sets
''' which entries are visible or enabled. Every routine first puts navFrame on navPage1 and moves to
''' navPage2 only for items that fill several option galleries at once. The shared globals
''' gsCurrentNav and gsPreviousNav carry the navigation label. Many cases copy gsPreviousNav into
''' gsCurrentNav before loading, so gsPreviousNav must hold the intended label before the call,
''' while other cases write a fixed label. The skirt, pants, toddler and infant routines catch
''' exceptions and report them through GeneralError, and the others let exceptions reach the caller.
''' </summary>
Module modVELSANIADesignerNavigation

    ''' <summary>
    ''' Handles the tops routine, which also serves jackets: the Style case checks giGarmentType for
    ''' 2 and 4. An sNavItem that matches no Case loads nothing, yet the four galleries are still
    ''' hidden and shown again, and navFrame is left on navPage1.
    ''' </summary>
    Friend Sub VELSANIATopsNavigation(ByVal sNavItem As String)

        ' The tops, dresses and jumpsuit routines all pass this same context, so field keys such
        ' as FNeck or SleeveStyle reach VELSANIALoadStyleOptions with identical context in all
        ' three.
        Dim sContext As String = "UpperStyleOptions"

        ' Resetting the page before the Select means single-gallery items always end on navPage1,
        ' even when the previous item left navPage2 showing; only the multi-gallery cases move the
        ' frame on.
        navFrame.SelectedPage = navPage1

        ' All four galleries are hidden while one or more of them is repopulated, and they are
        ' made visible together at the end of the routine whichever Case ran.
        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        Select Case sNavItem
            Case "Yokes"
                ' Whatever gsPreviousNav holds becomes gsCurrentNav and is then passed as the
                ' label argument of the load, so gsPreviousNav needs setting before this routine
                ' runs.
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Yokes")

            Case "Yoke Seam"
                gsCurrentNav = gsPreviousNav
                ' Yoke Seam fills two option galleries instead of galleryStyle: the seam choices
                ' under the current label and the yoke style choices under a fixed label.
                ' VELSANIASetYokeStylesEnabled runs only after both are loaded.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "YokeSeam")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Yoke Style", "YokeStyle")
                Call VELSANIASetYokeStylesEnabled()

                ' Items that fill galleryOptions1 and galleryOptions2 switch to navPage2; every
                ' such case in this routine does so after its loads.
                navFrame.SelectedPage = navPage2

            Case "Peplum Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "PeplumStyle")
                ' Peplum styles are paired with belt choices, and the second gallery's label is
                ' the literal Belts rather than gsCurrentNav.
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Belts", "Belts")
                Call VELSANIASetPeplumStylesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Strapless Styleline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "StraplessStyleline")

            ' Both menu texts share one Case and load the same MidriffStyle field, so selecting
            ' either one shows identical options.
            Case "Midriff Style", "Belt Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "MidriffStyle")

            Case "Kimono/Dolman Underarm Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "KimonoSeam")

            Case "Front Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FNeck")
                ' The neckline, closure, dart and hemline cases each follow the load with
                ' VELSANIASetStylesVisible, while single-gallery items such as Yokes or Waist Fit
                ' have no visibility step at all.
                Call VELSANIASetStylesVisible()

            Case "Back Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BNeck")
                Call VELSANIASetStylesVisible()

            Case "Front Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "UClosure")
                Call VELSANIASetStylesVisible()

            Case "Back Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BClosure")
                Call VELSANIASetStylesVisible()

            Case "Front Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FDarts")
                Call VELSANIASetStylesVisible()

            Case "Back Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BDarts")
                Call VELSANIASetStylesVisible()

            Case "Number Front Torso Darts"
                gsCurrentNav = gsPreviousNav
                ' Torso dart count and front waist pleats are shown side by side on navPage2, and
                ' the pleat gallery gets its own fixed label. No enable or visibility routine
                ' follows these two loads.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumFTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Front Waist Pleats", "FWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Number Back Torso Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumBTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Back Waist Pleats", "BWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Waist Fit"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "WaistFit")

            Case "Center Back Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CbStyle")

            Case "Sleeve Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveStyle")
                ' VELSANIASetSleeveComponentCounts runs between the load and the sleeve visibility
                ' routine. Every routine that calls it keeps that same order: load, counts,
                ' visibility.
                Call VELSANIASetSleeveComponentCounts()
                Call VELSANIASetSleeveStylesVisible()

            Case "Sleeve Length"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveLenOption")
                Call VELSANIASetSleeveComponentCounts()
                ' Unlike VELSANIASetStylesVisible, the sleeve length, hem shape and cuff routines
                ' receive gsCurrentNav as an argument, so the label copied from gsPreviousNav also
                ' reaches them.
                Call VELSANIASetSleeveLengthVisible(gsCurrentNav)

            Case "Sleeve Hemline Shape"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveHemShape")
                Call VELSANIASetSleeveHemShapeVisible(gsCurrentNav)

            Case "Sleeve Cuff"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveCuff")
                Call VELSANIASetSleeveCuffsVisible(gsCurrentNav)

            Case "Sleeve Placket"
                gsCurrentNav = gsPreviousNav
                ' gsCurrentNav is still updated, but the load is given the literal Sleeve Placket
                ' as its label, so this item's label does not depend on gsPreviousNav.
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, "Sleeve Placket", "SleevePlacket")

            Case "Collar Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyle")
                Call VELSANIASetCollarStylesVisible()

            Case "Collar Styleline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyleline")

            Case "Collar Band"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarBand")

            Case "Collar Roll Type"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarRollType")

            Case "Shawl Collar Style"
                gsCurrentNav = gsPreviousNav
                ' Shawl collar splits into a type gallery and a notch gallery, and
                ' VELSANIASetShawlCollarNotchesEnabled runs after both are filled.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarShawlType")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Shawl Notch Shape", "CollarShawlNotch")
                Call VELSANIASetShawlCollarNotchesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Lapel Style"
                gsCurrentNav = gsPreviousNav
                ' Lapel Style is the only item in this routine that fills all three option
                ' galleries, each with its own field key and the last two with fixed labels.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarLapelStyle")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Lapel Shape", "CollarLapelShape")
                Call VELSANIALoadStyleOptions(galleryOptions3, sContext, "Collar Notch Shape", "CollarNotchShape")

                navFrame.SelectedPage = navPage2

            Case "Facings and Lining"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Linings")

            Case "Hemline Sweep"
                gsCurrentNav = gsPreviousNav
                ' Hemline Sweep uses a dedicated loader that takes only the gallery and the field
                ' key. Neither sContext nor gsCurrentNav reaches it, even though gsCurrentNav is
                ' still updated.
                Call VELSANIALoadHemlineSweepStyleOptions(galleryStyle, "HemSweep")
                Call VELSANIASetStylesVisible()

            Case "Hemline Treatment"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemlineTreatment")
                Call VELSANIASetStylesVisible()

            Case "Hem Shape"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FHemShape")
                Call VELSANIASetStylesVisible()

            Case "Pleats"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Pleats")
                ' Here Pleats use VELSANIASetUpperPleatOptionsVisible, whereas the dresses routine
                ' pairs the same Pleats field key with VELSANIASetDressSkirtPleatOptionsVisible.
                Call VELSANIASetUpperPleatOptionsVisible()

            Case "Jacket Length"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Length")

            Case "Integrated Pocket"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")

                ' Pocket visibility depends on the garment type rather than on the item. Type 3
                ' gets the dress pocket rules, and every other value, including 2 and 4, falls to
                ' the blouse rules.
                Select Case giGarmentType
                    Case 3  ' Dresses
                        Call VELSANIASetIntegratedDressPocketsVisible()

                    Case Else
                        Call VELSANIASetIntegratedBlousePocketsVisible()

                End Select

            Case "Style"
                gsCurrentNav = gsPreviousNav
                ' The Style item reloads the main style list from gsCDesignerData. If
                ' giGarmentType is neither 2 nor 4, no inner Case matches and nothing is loaded.
                Select Case giGarmentType
                    Case 2  ' Tops
                        Call LoadMainStyles(gsCDesignerData, "Top")

                    Case 4  ' Jackets
                        Call LoadMainStyles(gsCDesignerData, "Jacket")

                End Select
        End Select

        ' These run unconditionally, so galleryOptions1 to 3 are made visible again even when the
        ' chosen item loaded only galleryStyle.
        galleryStyle.Visible = True
        galleryOptions1.Visible = True
        galleryOptions2.Visible = True
        galleryOptions3.Visible = True

    End Sub
    ''' <summary>
    ''' Handles dresses with the same layout as the tops routine, adding bodice, waist style, wrap,
    ''' waist dart and skirt items. The Style item always loads the Dress list without checking
    ''' giGarmentType.
    ''' </summary>
    Friend Sub VELSANIADressesNavigation(ByVal sNavItem As String)

        Dim sContext As String = "UpperStyleOptions"

        navFrame.SelectedPage = navPage1

        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        Select Case sNavItem
            Case "Yokes"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Yokes")

            Case "Yoke Seam"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "YokeSeam")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Yoke Style", "YokeStyle")
                Call VELSANIASetYokeStylesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Peplum Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "PeplumStyle")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Belts", "Belts")
                Call VELSANIASetPeplumStylesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Midriff Style", "Belt Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "MidriffStyle")

            Case "Kimono/Dolman Underarm Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "KimonoSeam")

            Case "Bodice Length"
                gsCurrentNav = gsPreviousNav
                ' Bodice Length uses a dedicated loader with field key ULength and no context or
                ' label, then applies the bodice length visibility rules.
                Call VELSANIALoadBodiceLengthStyleOptions(galleryStyle, "ULength")
                Call VELSANIASetBodiceLengthOptionsVisible()

            Case "Front Waist Style"
                gsCurrentNav = gsPreviousNav
                ' Front and back waist styles are offered together on navPage2, and the general
                ' visibility routine runs once both are loaded.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "FWaistStyle")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Back Waist Style", "BWaistStyle")
                Call VELSANIASetStylesVisible()

                navFrame.SelectedPage = navPage2

            Case "Wrap Shape"
                ' A few dress items write a fixed label equal to the item text instead of copying
                ' gsPreviousNav, so their label does not depend on what the caller stored.
                gsCurrentNav = "Wrap Shape"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "WrapShape")

            Case "Front Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FNeck")
                Call VELSANIASetStylesVisible()

            Case "Back Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BNeck")
                Call VELSANIASetStylesVisible()

            Case "Front Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "UClosure")
                Call VELSANIASetStylesVisible()

            Case "Back Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BClosure")
                Call VELSANIASetStylesVisible()

            Case "Front Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FDarts")
                Call VELSANIASetStylesVisible()

            Case "Back Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BDarts")
                Call VELSANIASetStylesVisible()

            Case "Number Front Torso Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumFTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Front Waist Pleats", "FWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Number Back Torso Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumBTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Back Waist Pleats", "BWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Number Front Waist Darts"
                gsCurrentNav = "Number Front Waist Darts"
                ' The waist dart counts load into galleryStyle alone, whereas the torso dart
                ' counts above share navPage2 with a pleat gallery.
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumFWaistDarts")

            Case "Number Back Waist Darts"
                gsCurrentNav = "Number Back Waist Darts"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumBWaistDarts")

            Case "Waist Fit"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "WaistFit")

            Case "Sleeve Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveStyle")
                Call VELSANIASetSleeveComponentCounts()
                Call VELSANIASetSleeveStylesVisible()

            Case "Sleeve Length"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveLenOption")
                Call VELSANIASetSleeveComponentCounts()
                Call VELSANIASetSleeveLengthVisible(gsCurrentNav)

            Case "Sleeve Hemline Shape"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveHemShape")
                Call VELSANIASetSleeveHemShapeVisible(gsCurrentNav)

            Case "Sleeve Cuff"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveCuff")
                Call VELSANIASetSleeveCuffsVisible(gsCurrentNav)

            Case "Sleeve Placket"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, "Sleeve Placket", "SleevePlacket")

            Case "Collar Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyle")
                Call VELSANIASetCollarStylesVisible()

            Case "Collar Styleline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyleline")

            Case "Collar Band"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarBand")

            Case "Collar Roll Type"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarRollType")

            Case "Shawl Collar Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarShawlType")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Shawl Notch Shape", "CollarShawlNotch")
                Call VELSANIASetShawlCollarNotchesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Lapel Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarLapelStyle")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Lapel Shape", "CollarLapelShape")
                Call VELSANIALoadStyleOptions(galleryOptions3, sContext, "Collar Notch Shape", "CollarNotchShape")

                navFrame.SelectedPage = navPage2

            Case "Facings and Lining"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Linings")

            Case "Hemline Sweep"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadHemlineSweepStyleOptions(galleryStyle, "HemSweep")
                Call VELSANIASetStylesVisible()

            Case "Hemline Treatment"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemlineTreatment")
                Call VELSANIASetStylesVisible()

            Case "Hem Shape"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FHemShape")
                Call VELSANIASetStylesVisible()

            ' The skirt-related items from here on use the same field keys as the skirt routine,
            ' such as NumGores, YokeSkirt and NumTiers, but pass the UpperStyleOptions context
            ' instead of SkirtOptions.
            Case "Number of Gores"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumGores")

            Case "Skirt Yoke Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "YokeSkirt")

            Case "Number of Tiers"
                ' Tiers and chevrons also use fixed labels, while Gores, Skirt Yoke, Flounces and
                ' Inset Hem still take gsPreviousNav.
                gsCurrentNav = "Number of Tiers"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumTiers")

            Case "Number of Chevrons"
                gsCurrentNav = "Number of Chevrons"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumChevrons")

            Case "Number of Flounces"
                gsCurrentNav = gsPreviousNav
                ' Flounce count and flounce style go to the first two option galleries, and the
                ' frame then moves to navPage2.
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumFlounces")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Skirt Flounce Style", "Flounce")

                navFrame.SelectedPage = navPage2

            Case "Inset Hem Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "InsetHem")

            Case "Skirt Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SkirtStyle")
                ' Skirt Style applies the dress-specific skirt visibility rules after loading.
                Call VELSANIASetDressSkirtStylesVisible()

            Case "Pleats"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Pleats")
                Call VELSANIASetDressSkirtPleatOptionsVisible()

            Case "Skirt Length"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SkirtLength")

            Case "Integrated Pocket"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")
                ' Dresses always apply the dress pocket rules, unlike the tops routine, which
                ' chooses by giGarmentType.
                Call VELSANIASetIntegratedDressPocketsVisible()

            Case "Style"
                gsCurrentNav = gsPreviousNav
                ' There is no giGarmentType check here, so the Dress list is loaded whenever this
                ' routine receives the Style item.
                Call LoadMainStyles(gsCDesignerData, "Dress")

        End Select

        galleryStyle.Visible = True
        galleryOptions1.Visible = True
        galleryOptions2.Visible = True
        galleryOptions3.Visible = True

    End Sub
    ''' <summary>
    ''' This is the jumpsuit counterpart of the tops routine. Neckline, closure, dart, hemline and
    ''' pant items use VELSANIASetJumpsuitStylesVisible instead of VELSANIASetStylesVisible.
    ''' </summary>
    Friend Sub VELSANIAJumpsuitNavigation(ByVal sNavItem As String)

        ' Jumpsuits pass the same upper-body context as tops and dresses, so FNeck, SleeveStyle
        ' and the other upper field keys are requested exactly as in those routines.
        Dim sContext As String = "UpperStyleOptions"

        navFrame.SelectedPage = navPage1

        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        Select Case sNavItem
            Case "Yokes"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Yokes")

            Case "Yoke Seam"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "YokeSeam")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Yoke Style", "YokeStyle")
                Call VELSANIASetYokeStylesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Kimono/Dolman Underarm Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "KimonoSeam")

            Case "Bodice Length"
                gsCurrentNav = gsPreviousNav
                ' Bodice Length goes through the same dedicated loader and field key as in the
                ' dresses routine.
                Call VELSANIALoadBodiceLengthStyleOptions(galleryStyle, "ULength")
                Call VELSANIASetBodiceLengthOptionsVisible()

            Case "Front Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FNeck")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Back Neckline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BNeck")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Front Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "UClosure")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Back Closure"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BClosure")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Front Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FDarts")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Back Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BDarts")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Number Front Torso Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumFTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Front Waist Pleats", "FWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Number Back Torso Darts"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumBTorsoDarts")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Back Waist Pleats", "BWaistPleats")

                navFrame.SelectedPage = navPage2

            Case "Number Front Waist Darts"
                gsCurrentNav = "Number Front Waist Darts"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumFWaistDarts")

            Case "Number Back Waist Darts"
                gsCurrentNav = "Number Back Waist Darts"
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumBWaistDarts")

            Case "Waist Fit"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "WaistFit")

            Case "Center Back Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CbStyle")

            Case "Sleeve Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveStyle")
                Call VELSANIASetSleeveComponentCounts()
                Call VELSANIASetSleeveStylesVisible()

            Case "Sleeve Length"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveLenOption")
                Call VELSANIASetSleeveComponentCounts()
                Call VELSANIASetSleeveLengthVisible(gsCurrentNav)

            Case "Sleeve Hemline Shape"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveHemShape")
                Call VELSANIASetSleeveHemShapeVisible(gsCurrentNav)

            Case "Sleeve Cuff"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveCuff")
                Call VELSANIASetSleeveCuffsVisible(gsCurrentNav)

            Case "Sleeve Placket"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, "Sleeve Placket", "SleevePlacket")

            Case "Collar Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyle")
                Call VELSANIASetCollarStylesVisible()

            Case "Collar Styleline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyleline")

            Case "Collar Band"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarBand")

            Case "Collar Roll Type"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarRollType")

            Case "Shawl Collar Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarShawlType")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Shawl Notch Shape", "CollarShawlNotch")
                Call VELSANIASetShawlCollarNotchesEnabled()

                navFrame.SelectedPage = navPage2

            Case "Lapel Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "CollarLapelStyle")
                Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Lapel Shape", "CollarLapelShape")
                Call VELSANIALoadStyleOptions(galleryOptions3, sContext, "Collar Notch Shape", "CollarNotchShape")

                navFrame.SelectedPage = navPage2

            Case "Hemline Treatment"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemlineTreatment")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Pant Style"
                gsCurrentNav = gsPreviousNav
                ' Pant Style has its own loader that takes only the gallery and the field key.
                ' Unlike Pant Leg Style below, it is given neither sContext nor gsCurrentNav.
                Call VELSANIALoadJumpsuitPantStyles(galleryStyle, "PantStyle")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Pant Leg Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLegStyle")
                Call VELSANIASetJumpsuitStylesVisible()

            Case "Leotard Leg Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "LeotardLegStyle")
                ' Leotard legs get their own visibility routine rather than the jumpsuit one used
                ' by the neighbouring pant items.
                Call VELSANIASetLeotardLegStylesVisible()

            Case "Pant Length"
                gsCurrentNav = gsPreviousNav
                ' Pant Length loads with no visibility step afterwards.
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLength")

            Case "Integrated Pocket"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")
                Call VELSANIASetIntegratedJumpsuitPocketsVisible()
                ' Reaching the pocket item disables Next and enables Draft. No other Case in this
                ' routine changes these two buttons, so going back to an earlier item leaves them
                ' in this state.
                navNext.Enabled = False
                navDraft.Enabled = True

            Case "Style"
                gsCurrentNav = gsPreviousNav
                ' Style reloads the Jumpsuit main list under the label copied from gsPreviousNav.
                Call LoadMainStyles(gsCDesignerData, "Jumpsuit")

        End Select

        ' This routine has no Try, so an exception from any load escapes before these lines run
        ' and leaves all four galleries hidden.
        galleryStyle.Visible = True
        galleryOptions1.Visible = True
        galleryOptions2.Visible = True
        galleryOptions3.Visible = True

    End Sub
    ''' <summary>
    ''' In skirt navigation only galleryStyle is hidden and shown again. The Number of Flounces case
    ''' still fills galleryOptions1 and galleryOptions2 and moves to navPage2. Most cases here set
    ''' gsCurrentNav to the item text itself.
    ''' </summary>
    Friend Sub VELSANIASkirtNavigation(ByVal sNavItem As String)

        ' Field keys such as NumGores and Pleats also appear in the upper-body routines, but here
        ' they are requested under this separate context.
        Dim sContext As String = "SkirtOptions"

        ' Loads and visibility calls run inside the Try, so a failure goes to GeneralError rather
        ' than the caller. galleryStyle.Visible = True is also inside the Try, so after an
        ' exception the gallery stays hidden.
        Try
            navFrame.SelectedPage = navPage1

            galleryStyle.Visible = False

            Select Case sNavItem
                Case "Waistline"
                    gsCurrentNav = "Waistline"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Waistline")
                    ' Each skirt visibility call receives a key string, and for most items it
                    ' equals the field key just loaded, such as Waistline, Closure or HemSweep.
                    Call VELSANIASetSkirtStylesVisible("Waistline")

                Case "Closure"
                    gsCurrentNav = "Closure"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Closure")
                    Call VELSANIASetSkirtStylesVisible("Closure")

                Case "Hemline Sweep"
                    gsCurrentNav = "Hemline Sweep"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemSweep")
                    Call VELSANIASetSkirtStylesVisible("HemSweep")

                Case "Number Back Waist Darts"
                    gsCurrentNav = "Number Back Waist Darts"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumBWaistDarts")
                    ' For the dart counts the visibility key again matches the field key,
                    ' NumBWaistDarts and NumFWaistDarts.
                    Call VELSANIASetSkirtStylesVisible("NumBWaistDarts")

                Case "Number Front Waist Darts"
                    gsCurrentNav = "Number Front Waist Darts"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumFWaistDarts")
                    Call VELSANIASetSkirtStylesVisible("NumFWaistDarts")

                Case "Hem Shape"
                    ' Hem Shape is offered only when udtCount.HemShape is True. Otherwise
                    ' gsCurrentNav keeps its old value, nothing loads, and the gallery is simply
                    ' hidden and shown again.
                    If udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemShape")
                        Call VELSANIASetSkirtStylesVisible("HemShape")
                    End If

                Case "Hemline Treatment"
                    ' Hemline Treatment needs both its udtCount flag and udtStyle.HemShape = 1.
                    ' For example, with HemShape = 2 the block is skipped even when the flag is
                    ' True. And does not short-circuit, so both fields are always read.
                    If udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                        ' For this item the field key is Hemline while the visibility key is
                        ' HemlineTreatment, so the two strings differ.
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Hemline")
                        Call VELSANIASetSkirtStylesVisible("HemlineTreatment")
                    End If

                Case "Integrated Pocket"
                    gsCurrentNav = "Integrated Pocket"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")
                    Call VELSANIASetSkirtStylesVisible("IntegratedPocket")

                Case "Skirt Length"
                    gsCurrentNav = "Skirt Length"
                    ' Skirt Length uses field key Length and has no visibility step. The same
                    ' holds for Gores, Skirt Yoke, Tiers, Chevrons, Wrap Shape, Inset Hem and
                    ' Godet below.
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Length")

                Case "Pleats"
                    gsCurrentNav = "Pleats"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Pleats")
                    Call VELSANIASetSkirtStylesVisible("Pleats")

                Case "Number of Gores"
                    gsCurrentNav = "Number of Gores"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumGores")

                Case "Skirt Yoke Style"
                    gsCurrentNav = "Skirt Yoke Style"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "YokeSkirt")

                Case "Number of Tiers"
                    gsCurrentNav = "Number of Tiers"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumTiers")

                Case "Number of Chevrons"
                    gsCurrentNav = "Number of Chevrons"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumChevrons")

                Case "Number of Flounces"
                    ' Number of Flounces is the only skirt item that copies gsPreviousNav instead
                    ' of writing a fixed label. It is also the only one that fills the option
                    ' galleries.
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryOptions1, sContext, gsCurrentNav, "NumFlounces")
                    Call VELSANIALoadStyleOptions(galleryOptions2, sContext, "Skirt Flounce Style", "Flounce")

                    navFrame.SelectedPage = navPage2

                Case "Wrap Shape"
                    gsCurrentNav = "Wrap Shape"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "WrapShape")

                Case "Inset Hem Style"
                    gsCurrentNav = "Inset Hem Style"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "InsetHem")

                Case "Godet Style"
                    gsCurrentNav = "Godet Style"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "GodetStyle")

                Case "Style"
                    gsCurrentNav = "Style"
                    ' Style writes the fixed label Style and reloads the skirt main list from
                    ' gsCDesignerData.
                    Call LoadMainStyles(gsCDesignerData, "Skirt")

            End Select

            galleryStyle.Visible = True

        Catch ex As Exception
            ' The method name is taken by reflection so that GeneralError can report which
            ' navigation routine failed. The exception is not rethrown, so the caller carries on
            ' as if the call had returned normally.
            Dim cProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(cProc, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Pants navigation neither hides nor re-shows any gallery; it only resets the frame page and
    ''' loads into galleryStyle. Every case writes a fixed gsCurrentNav equal to the item text.
    ''' Several cases are gated by conditions, and a failed condition leaves gsCurrentNav and the
    ''' gallery untouched.
    ''' </summary>
    Friend Sub VELSANIAPantsNavigation(ByVal sNavItem As String)

        Dim sContext As String = "PantsOptions"

        ' The page reset sits outside the Try, so an exception at this point reaches the caller
        ' rather than GeneralError.
        navFrame.SelectedPage = navPage1

        Try
            Select Case sNavItem
                Case "Waistline"
                    ' Waistline loads only when udtCount.LWaist is True.
                    If udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Waistline")
                        Call VELSANIASetPantStylesVisible("Waistline")
                    End If

                Case "Dart Style"
                    gsCurrentNav = "Dart Style"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "DartStyle")
                    Call VELSANIASetPantStylesVisible("DartStyle")

                Case "Pant Leg Style"
                    gsCurrentNav = "Pant Leg Style"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLegStyle")
                    Call VELSANIASetPantStylesVisible("PantLegStyle")

                Case "Pant Length"
                    udtStyle.PantLenOption = udtStyle.PantLenOption
                    gsCurrentNav = "Pant Length"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLength")
                    Call VELSANIASetPantStylesVisible("PantLength")

                Case "Number Front Waist Darts"
                    ' Front waist darts need the count flag, an LDarts other than 3, a style text
                    ' other than Culottes, and an LWaist outside 3, 5, 7, 8, 9 and 11. For
                    ' example, LWaist = 7 skips this block but still lets the back dart case
                    ' through.
                    If udtCount.NumFWaistDarts = True And udtStyle.LDarts <> 3 And udtStyleText.LStyle <> "Culottes" _
                        And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 And udtStyle.LWaist <> 8 And udtStyle.LWaist <> 5 And udtStyle.LWaist <> 9 And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumFWaistDarts")
                        Call VELSANIASetPantStylesVisible("NumFWaistDarts")
                    End If


                Case "Number Back Waist Darts"
                    ' The back list swaps 7 for 4, so LWaist = 4 blocks back darts but not front
                    ' darts. As with the front case, And evaluates every operand.
                    If udtCount.NumBWaistDarts = True And udtStyle.LDarts <> 3 And udtStyleText.LStyle <> "Culottes" _
                        And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 And udtStyle.LWaist <> 8 And udtStyle.LWaist <> 5 And udtStyle.LWaist <> 9 And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "NumBWaistDarts")
                        Call VELSANIASetPantStylesVisible("NumBWaistDarts")
                    End If

                Case "Closure"
                    ' Closure is gated by udtCount.LClosure in the same way as Waistline.
                    If udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                        Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Closure")
                        Call VELSANIASetPantStylesVisible("Closure")
                    End If

                Case "Hemline Treatment"
                    gsCurrentNav = "Hemline Treatment"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Hemline")
                    ' The visibility key here has a space, Hemline Treatment, unlike the skirt
                    ' routine's HemlineTreatment, while the field key is Hemline in both routines.
                    Call VELSANIASetPantStylesVisible("Hemline Treatment")

                Case "Skort Panel"
                    gsCurrentNav = "Skort Panel"
                    ' Skort Panel loads with no visibility step afterwards.
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SkortPanel")

                Case "Integrated Pocket"
                    gsCurrentNav = "Integrated Pocket"
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")
                    Call VELSANIASetPantStylesVisible("IntegratedPocket")

                Case "Style"
                    gsCurrentNav = "Style"
                    ' Style writes the fixed label and reloads the Pants main list.
                    Call LoadMainStyles(gsCDesignerData, "Pants")

            End Select

        Catch ex As Exception
            Dim cProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            Call GeneralError(cProc, ex)

        End Try


    End Sub
    ''' <summary>
    ''' Swimwear navigation has no Try, so a failure in a load escapes to the caller with the
    ''' galleries still hidden. Every case here, Style included, copies gsPreviousNav, unlike the
    ''' skirt, pants, toddler and infant routines, where Style writes a fixed label.
    ''' </summary>
    Friend Sub VELSANIASwimwearNavigation(ByVal sNavItem As String)

        Dim sContext As String = "SwimwearOptions"

        navFrame.SelectedPage = navPage1

        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        Select Case sNavItem
            Case "Bodice Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "BodiceStyle")
                ' Bodice and leg styles each get a swimwear-specific visibility routine, while
                ' Styleline and Panty Style load without one.
                Call VELSANIASetSwimwearBodiceStylesVisible()

            Case "Styleline"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Styleline")

            Case "Leg Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "LegStyle")
                Call VELSANIASetSwimwearLegStylesVisible()

            Case "Panty Style"
                gsCurrentNav = gsPreviousNav
                Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantyStyle")

            Case "Style"
                gsCurrentNav = gsPreviousNav
                ' Style reloads the Swimwear main list under the label copied from gsPreviousNav.
                Call LoadMainStyles(gsCDesignerData, "Swimwear")
        End Select


        galleryStyle.Visible = True
        galleryOptions1.Visible = True
        galleryOptions2.Visible = True
        galleryOptions3.Visible = True

    End Sub
    ''' <summary>
    ''' Toddler navigation loads under ToddlerOptions. It mixes shared sleeve, cuff, collar and
    ''' pleat routines with toddler-specific visibility routines.
    ''' </summary>
    Friend Sub VELSANIAToddlerNavigation(ByVal sNavItem As String)

        Dim sContext As String = "ToddlerOptions"

        navFrame.SelectedPage = navPage1

        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        ' The Try begins after the galleries are hidden, so on error the re-show at the end is
        ' skipped and GeneralError runs while they are still hidden.
        Try
            Select Case sNavItem
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FNeck")
                    Call VELSANIASetToddlerFrontNecklinesVisible()

                Case "Closure"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "UClosure")
                    ' VELSANIASetToddlerStylesVisible takes a key string. Closure and Hemline
                    ' Treatment pass literals, while Skirt Style passes gsCurrentNav, whose value
                    ' came from gsPreviousNav.
                    Call VELSANIASetToddlerStylesVisible("Closure")

                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveStyle")
                    Call VELSANIASetSleeveComponentCounts()
                    Call VELSANIASetToddlerSleeveStylesVisible()

                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveCuff")
                    ' Sleeve Cuff reuses the shared cuff visibility routine and passes
                    ' gsCurrentNav, as in the adult routines.
                    Call VELSANIASetSleeveCuffsVisible(gsCurrentNav)

                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyle")
                    Call VELSANIASetCollarStylesVisible()

                Case "Skirt Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SkirtStyle")
                    Call VELSANIASetToddlerStylesVisible(gsCurrentNav)

                Case "Yoke Skirt"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "YokeSkirt")

                Case "Waistline"
                    gsCurrentNav = gsPreviousNav
                    ' The waistline field key here is LWaist, not the Waistline key used by the
                    ' skirt and pants routines.
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "LWaist")

                Case "Hem Sweep"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemSweep")

                Case "Hemline Treatment"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemlineTreatment")
                    Call VELSANIASetToddlerStylesVisible("Hemline Treatment")

                Case "Pant Leg Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLegStyle")

                Case "Pant Length"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "PantLength")

                Case "Leotard Leg Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "LeotardLegStyle")

                Case "Pleats"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "Pleats")
                    ' Toddler pleats share the upper pleat visibility routine used by tops.
                    Call VELSANIASetUpperPleatOptionsVisible()

                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")

                    ' Pocket rules follow udtStyleText.UStyle. Skirt gets skirt pockets, the
                    ' listed pant-like styles get pant pockets, and any other text gets blouse
                    ' pockets.
                    Select Case udtStyleText.UStyle
                        Case "Skirt"
                            Call VELSANIASetIntegratedSkirtPocketsVisible()

                        ' Matching is by string equality, so a style text that matches none of
                        ' these falls through to the blouse rules.
                        Case "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Tights", "Culottes", "Sweat Pants", "Skort"
                            Call VELSANIASetIntegratedPantsPocketsVisible()

                        Case Else
                            Call VELSANIASetIntegratedBlousePocketsVisible()

                    End Select

                Case "Style"
                    ' Style writes the fixed label Style and reloads the Toddler main list.
                    gsCurrentNav = "Style"
                    Call LoadMainStyles(gsCDesignerData, "Toddler")

            End Select

            galleryStyle.Visible = True
            galleryOptions1.Visible = True
            galleryOptions2.Visible = True
            galleryOptions3.Visible = True

        Catch ex As Exception
            Dim cProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' The error is reported and not rethrown, so the caller continues with the galleries
            ' hidden.
            Call GeneralError(cProc, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Infant navigation loads under InfantOptions. Front Neckline, Closure, Sleeve Cuff and Skirt
    ''' Style load with no visibility step, unlike their toddler counterparts.
    ''' </summary>
    Friend Sub VELSANIAInfantsNavigation(ByVal sNavItem As String)

        Dim sContext As String = "InfantOptions"

        navFrame.SelectedPage = navPage1

        galleryStyle.Visible = False
        galleryOptions1.Visible = False
        galleryOptions2.Visible = False
        galleryOptions3.Visible = False

        Try
            Select Case sNavItem
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "FNeck")

                Case "Closure"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "UClosure")

                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveStyle")
                    Call VELSANIASetSleeveComponentCounts()
                    ' Sleeve counts are set before the infant sleeve visibility routine, the same
                    ' order used in the other routines.
                    Call VELSANIASetInfantSleeveStylesVisible()

                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SleeveCuff")

                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "CollarStyle")
                    ' Collars use an infant-specific visibility routine, whereas the toddler
                    ' routine calls the shared VELSANIASetCollarStylesVisible.
                    Call VELSANIASetInfantCollarStylesVisible()

                Case "Skirt Style"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "SkirtStyle")

                Case "Hemline Treatment"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "HemlineTreatment")
                    ' Hemline Treatment applies infant-specific hemline rules.
                    Call VELSANIASetInfantHemlinesVisible()

                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    Call VELSANIALoadStyleOptions(galleryStyle, sContext, gsCurrentNav, "IntegratedPocket")

                    Select Case udtStyleText.UStyle
                        Case "Skirt"
                            Call VELSANIASetIntegratedSkirtPocketsVisible()

                        ' The infant pant-like list differs from the toddler one. For example,
                        ' UStyle = Jeans gets blouse pockets here but pant pockets in the toddler
                        ' routine, while Bloomers gets pant pockets only here.
                        Case "Pants", "Bloomers", "Panel Pants", "Playsuit", "Overalls"
                            Call VELSANIASetIntegratedPantsPocketsVisible()

                        Case Else
                            Call VELSANIASetIntegratedBlousePocketsVisible()
                    End Select

                Case "Style"
                    gsCurrentNav = "Style"
                    ' Style writes the fixed label and reloads the Infant main list.
                    Call LoadMainStyles(gsCDesignerData, "Infant")

            End Select

            ' These run only when no exception occurred; after an error GeneralError runs and the
            ' galleries stay hidden.
            galleryStyle.Visible = True
            galleryOptions1.Visible = True
            galleryOptions2.Visible = True
            galleryOptions3.Visible = True

        Catch ex As Exception
            Dim cProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            ' The error is reported and swallowed, as in the skirt, pants and toddler routines.
            Call GeneralError(cProc, ex)

        End Try

    End Sub

End Module
