' Routes clicks on the designer's ribbon galleries to a handler for the current garment type, and
' drives forward, backward and re-sort navigation through the designer steps. A click first
' updates the style. The handler for giGarmentType then reacts to the clicked group by resetting
' the step history, reloading option counts, enabling or disabling dependent options, clamping
' related values or rewriting gallery captions, and the designer is redrawn last. Every routine
' reads and writes shared globals such as udtStyle, udtStyleText, udtCount, giGarmentType,
' giNavigation, giNavFlag, gsCurrentNav and gsPreviousNav, so each handler's effect depends on
' what earlier clicks left there. A "Style" click restarts the step history, and VELSANIAMoveNext
' and VELSANIAMovePrevious then work from that reset state.
Imports DevExpress.XtraBars.Ribbon

Module modVELSANIADesignerForm

#Region "Designer Form Code"

#Region "Designer Form Variables"

    Private bResetNavButtons As Boolean = False
    ''' <summary>
    ''' Shared holder for a gallery group, reassigned by the Yokes, Belts and Pleats branches just
    ''' before each caption update, so the initial empty group is replaced on first use and no value
    ''' carries meaning between clicks.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup

#End Region

#Region "Designer Form Subs"

    ''' <summary>
    ''' routine to handle clicks for all gallery items
    ''' </summary>
    ''' <param name="sStyleGroup"></param>
    ''' <param name="iItemTag"></param>
    ''' <param name="sItemCaption"></param>
    ''' <remarks></remarks>
    Friend Sub VELSANIADesignerGalleryItemClick(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        ' An exception from the style update, the type handler or the redraw lands in the Catch
        ' below, so a failed click is reported through GeneralError instead of propagating to the
        ' ribbon event that called this.
        Try
            ' Runs before the type handler, so the handlers below, which branch on udtStyle and
            ' udtStyleText fields, see whatever this update has changed.
            modVELSANIADrawDesigner.VELSANIAUpdateDesignerStyle(sStyleGroup, iItemTag, sItemCaption)
            ' A garment type with no Case here (for example 1) skips the handler but still gets
            ' the style update above and the redraw below; type 7 shares the tops handler with 2
            ' and 4.
            Select Case giGarmentType
                'tops, jacket, lingerie
                Case 2, 4, 7
                    VELSANIASetTopsItems(sStyleGroup, iItemTag)
                Case 3
                    VELSANIASetDressesItems(sStyleGroup, iItemTag)
                Case 5
                    VELSANIASetJumpsuitItems(sStyleGroup, iItemTag)
                Case 6
                    ' Pants is the only handler that receives the caption, which it stores as the
                    ' skort wrap shape text.
                    VELSANIASetPantsItems(sStyleGroup, iItemTag, sItemCaption)
                Case 8
                    VELSANIASetSkirtItems(sStyleGroup, iItemTag)
                Case 15
                    VELSANIASetToddlerItems(sStyleGroup, iItemTag)
                Case 13
                    VELSANIASetInfantItems(sStyleGroup, iItemTag)
                Case 12
                    VELSANIASetSwimwearItems(sStyleGroup, iItemTag)
                Case 9
                    ' Accessories ignore the item tag; only a "Style" click changes anything for
                    ' them.
                    VELSANIASetAccessoriesItems(sStyleGroup)
            End Select
            ' The redraw runs last so the drawing reflects both the style update and any counts or
            ' values the handler has just adjusted.
            modVELSANIADrawDesigner.VELSANIAUpdateDesignerDrawings()
        Catch ex As Exception
            ' GetCurrentMethod().Name here yields the name of this router, so the reported error
            ' names it rather than the handler or helper that actually threw.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' routine to reset all sloper related items
    ''' </summary>
    ''' <param name="sStyleGroup"></param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetSloperItems(ByVal sStyleGroup As String)
        ' Only the "Style" group does anything here; VB Select Case has no fall-through, so any
        ' other group name leaves everything unchanged.
        Select Case sStyleGroup
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ' StyleName was just copied from the upper style text, so ResetStyleName refreshes
                ' the labels for the newly picked style.
                ResetStyleName(False)
                'set navigation bar items
                navBack.Enabled = False
                ' Back is off because the history has just been reset to its first step; in this
                ' branch Next is on and Draft is off.
                navNext.Enabled = True
                navDraft.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the tops garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetTopsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Only the groups listed here react. Unlisted groups and the empty Case lines ("Sleeve
        ' Length", "Jacket Length", "Sheath Length") change nothing beyond the style update and
        ' redraw done by the router.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
                ' These five style names turn Next off, so navigation cannot move forward from
                ' "Style"; any other tops style turns it on. Back and Draft are not touched in
                ' this branch.
                Select Case udtStyleText.UStyle
                    Case "Deco Cape", "Petal Capelet", "Pleated Shrug", "Crossover Wrap", "Bolero"
                        navNext.Enabled = False
                    Case Else
                        navNext.Enabled = True
                End Select
            Case "Front Neckline"
                VELSANIASetDesignerFrontNeckStyles()
                VELSANIASetNeckComponentCounts()
            Case "Back Neckline"
                VELSANIASetNeckComponentCounts()
            Case "Back Closure"
                VELSANIASetTopsCounts(sStyleGroup)
            Case "Number Front Torso Darts"
                ' Zero darts disables waist pleats and any other count, such as 2, enables them.
                ' The front and back cases drive the same setting from their own count only, so
                ' whichever was clicked last decides, even if the other side still has darts.
                If udtStyle.NumFTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Number Back Torso Darts"
                If udtStyle.NumBTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Sleeve Style"
                VELSANIASetSleeveComponentCounts()
            ' An empty Case still matches and stops the search, so a sleeve length change triggers
            ' no count update while the following "Sleeve Hemline Shape" case does.
            Case "Sleeve Length"
            Case "Sleeve Hemline Shape"
                VELSANIASetSleeveComponentCounts()
            Case "Sleeve Cuff"
                VELSANIASetSleevePlacketCounts()
            Case "Collar Style"
                ' The listed collar values clear a closure: 9, 11, 23 and 42 reset UClosure to 0,
                ' while 16, 17 and 41 reset BClosure to 0. The number and its "No Closure" text
                ' are set together so the drawing value and the label stay in step.
                Select Case udtStyle.CollarStyle
                    Case 9, 11, 23, 42
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 16, 17, 41
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
                ' Checked after the closure reset; 26 is in neither list above, so for it only the
                ' neck component counts are refreshed.
                If udtStyle.CollarStyle = 26 Then
                    VELSANIASetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                VELSANIASetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                VELSANIASetCollarNotchShapeEnabled()
            Case "Yokes"
                ' Groups(0) is the first group of the style gallery. An empty Groups collection
                ' throws here and the click ends in the Catch of VELSANIADesignerGalleryItemClick.
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                ' Rewrites the captions of the style gallery's first group to match the clicked
                ' yoke tag.
                VELSANIAChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                VELSANIASetYokeStylesEnabled()
            Case "Peplum Style"
                VELSANIASetPeplumStylesEnabled()
            Case "Closure"
                VELSANIASetUpperHemShapeVisible()
            Case "Hemline Sweep"
                VELSANIASetTopsCounts(sStyleGroup)
            Case "Hem Shape"
                ' Hem Shape refreshes the tops counts first and then the hem shape visibility, the
                ' same visibility call that "Closure" makes on its own.
                VELSANIASetTopsCounts(sStyleGroup)
                VELSANIASetUpperHemShapeVisible()
            Case "Belts"
                ' Belt captions live in the first group of the second options gallery, not in
                ' galleryStyle as yokes and pleats do.
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                VELSANIAChangeBeltsCaptions(GalleryGrp, iItemTag)
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangePleatCaptions(GalleryGrp, iItemTag)
            ' Listed so these groups match a Case and do nothing further.
            Case "Jacket Length", "Sheath Length"
        End Select
    End Sub


    ''' <summary>
    ''' routine to reset the dress garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetDressesItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Shares most branches with the tops handler but adds bodice, dart, waist fit, skirt and
        ' pocket groups. Its Style branch does not toggle navNext, so Next keeps whatever state it
        ' already had.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
            Case "Bodice Length"
                ' Bodice Length refreshes the dress counts first and the dress skirt counts
                ' second.
                VELSANIASetDressCounts()
                VELSANIASetDressSkirtCounts()
            Case "Front Neckline"
                VELSANIASetDesignerFrontNeckStyles()
                VELSANIASetNeckComponentCounts()
            Case "Back Neckline"
                VELSANIASetNeckComponentCounts()
            Case "Back Closure"
                VELSANIASetTopsCounts(sStyleGroup)
            Case "Front Darts"
                ' Front and back darts share the same dress count refresh, with no separate
                ' handling for either side.
                VELSANIASetDressCounts()
            Case "Back Darts"
                VELSANIASetDressCounts()
            Case "Number Front Torso Darts"
                If udtStyle.NumFTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Number Back Torso Darts"
                If udtStyle.NumBTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Sleeve Style"
                VELSANIASetSleeveComponentCounts()
            Case "Sleeve Length"
            Case "Sleeve Hemline Shape"
                VELSANIASetSleeveComponentCounts()
            Case "Sleeve Cuff"
                VELSANIASetSleevePlacketCounts()
            Case "Collar Style"
                Select Case udtStyle.CollarStyle
                    Case 9, 11, 23, 42
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 16, 17, 41
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
                If udtStyle.CollarStyle = 26 Then
                    VELSANIASetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                VELSANIASetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                VELSANIASetCollarNotchShapeEnabled()
            Case "Yokes"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                VELSANIASetYokeStylesEnabled()
            Case "Peplum Style"
                VELSANIASetPeplumStylesEnabled()
            Case "Waist Fit"
                ' Waist Fit reruns the skirt counts first and then the skirt waist dart counts.
                VELSANIASetDressSkirtCounts()
                VELSANIASetDressSkirtWaistDartCounts()
            Case "Closure"
                VELSANIASetUpperHemShapeVisible()
            Case "Skirt Yoke Style", "Skirt Style", "Dress Skirt Style", "Hemline Sweep", "Hem Shape", "Hemline Treatment"
                ' All six skirt and hem groups share a single skirt count refresh.
                VELSANIASetDressSkirtCounts()
            Case "Belts"
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                VELSANIAChangeBeltsCaptions(GalleryGrp, iItemTag)
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangePleatCaptions(GalleryGrp, iItemTag)
            Case "Skirt Length"
            Case "Integrated Pocket"
                ' Pocket values 6, 7, 9 and 10 cap the front waist darts at one: a count of 3
                ' becomes 1, while 0 or 1 stays as it was. Any other pocket value leaves the darts
                ' untouched.
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the jumpsuit garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetJumpsuitItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Mirrors the tops handler for the bodice groups and adds pant groups, with
        ' jumpsuit-specific counts refreshed per group.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                ' Jumpsuit counts are set after the general option load and before the style name
                ' refresh, with "Style" passed through as the group.
                VELSANIASetJumpsuitCounts(sStyleGroup)
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
            Case "Front Neckline"
                VELSANIASetDesignerFrontNeckStyles()
                VELSANIASetNeckComponentCounts()
            Case "Back Neckline"
                VELSANIASetNeckComponentCounts()
            Case "Back Closure"
                VELSANIASetTopsCounts(sStyleGroup)
            Case "Number Front Torso Darts"
                If udtStyle.NumFTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Number Back Torso Darts"
                If udtStyle.NumBTorsoDarts = 0 Then
                    VELSANIASetWaistPleatsEnabled(False)
                Else
                    VELSANIASetWaistPleatsEnabled(True)
                End If
            Case "Sleeve Style"
                VELSANIASetSleeveComponentCounts()
            Case "Sleeve Length"
            Case "Sleeve Hemline Shape"
                VELSANIASetSleeveComponentCounts()
            Case "Sleeve Cuff"
                VELSANIASetSleevePlacketCounts()
            Case "Collar Style"
                Select Case udtStyle.CollarStyle
                    Case 9, 11, 23, 42
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 16, 17, 41
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
                If udtStyle.CollarStyle = 26 Then
                    VELSANIASetNeckComponentCounts()
                End If
            Case "Shawl Collar Style"
                VELSANIASetShawlCollarNotchesEnabled()
            Case "Lapel Style"
                VELSANIASetCollarNotchShapeEnabled()
            Case "Yokes"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangeYokeCaptions(GalleryGrp, iItemTag)
            Case "Yoke Seam"
                VELSANIASetYokeStylesEnabled()
            Case "Peplum Style"
                VELSANIASetPeplumStylesEnabled()
            Case "Bodice Length"
                ' The group name is passed through so VELSANIASetJumpsuitCounts can tell which
                ' group changed; the pant groups below do the same.
                VELSANIASetJumpsuitCounts(sStyleGroup)
            Case "Waist Fit"
            ' "Waist Fit" matches and does nothing here, unlike the dress handler, which recounts
            ' skirt and dart options for it.
            Case "Belts"
                GalleryGrp = galleryOptions2.Gallery.Groups(0)
                VELSANIAChangeBeltsCaptions(GalleryGrp, iItemTag)
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangePleatCaptions(GalleryGrp, iItemTag)
            Case "Pant Style", "Pant Leg Style", "Hemline Treatment"
                VELSANIASetJumpsuitCounts(sStyleGroup)
            Case "Pant Length"
            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        ' Same pocket rule as the dress handler: pocket values 6, 7, 9 or 10 with
                        ' 2 or more front waist darts drop the count to 1.
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the skirt garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetSkirtItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Handles only lower garment groups, so the neckline, sleeve, collar and yoke branches of
        ' the upper garment handlers do not apply.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.LStyle
                ' StyleName comes from the lower style text LStyle here, as in the pants handler,
                ' rather than from UStyle.
                ResetStyleName(False)
            Case "Closure", "Skirt Yoke Style", "Inset Hem Style", "Waistline", "Hemline Sweep", "Hem Shape"
                ' The group name is passed on so VELSANIASetSkirtCounts can act per group; all six
                ' groups share this one call.
                VELSANIASetSkirtCounts(sStyleGroup)
            Case "Skirt Length"
            Case "Pleats"
                GalleryGrp = galleryStyle.Gallery.Groups(0)
                VELSANIAChangePleatCaptions(GalleryGrp, iItemTag)
            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        ' A pocket value of 6, 7, 9 or 10 with more than one front waist dart
                        ' limits the darts to one.
                        If udtStyle.NumFWaistDarts > 1 Then
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the pants garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetPantsItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        ' The only handler that uses the item caption, which is needed to keep the skort wrap
        ' shape text in step with its tag.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.LStyle
                ResetStyleName(False)
            Case "Waistline", "Pant Leg Style", "Dart Style"
                ' The three pant groups share one count refresh, keyed by the group name.
                VELSANIASetPantCounts(sStyleGroup)
            Case "Skort Panel"
                ' Tag 0 turns the panel off and leaves the earlier wrap shape in place. Tags 1 to
                ' 6 turn it on and store both tag and caption; for example, tag 4 gives SkortPanel
                ' True and SkirtWrapShape 4 with that caption as its text. Any other tag, such as
                ' 7, changes nothing.
                Select Case iItemTag
                    Case 0
                        udtStyle.SkortPanel = False
                    Case 1 To 6
                        udtStyle.SkortPanel = True
                        udtStyle.SkirtWrapShape = iItemTag
                        udtStyleText.SkirtWrapShape = sItemCaption
                End Select
            Case "Pant Length"
            Case "Integrated Pocket"
                Select Case udtStyle.LPocket
                    Case 6, 7, 9, 10
                        If udtStyle.NumFWaistDarts > 1 Then
                            ' Same pocket rule as the other lower garments: a dart count above one
                            ' is dropped to one for the listed pocket values.
                            udtStyle.NumFWaistDarts = 1
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the swimwear garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetSwimwearItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Only "Style" and the three body groups react; swimwear has no neckline, sleeve or pocket
        ' handling here.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
            Case "Bodice Style"
                ' Each literal passed here equals the matched group name, so
                ' VELSANIASetSwimwearCounts gets the same value sStyleGroup holds.
                VELSANIASetSwimwearCounts("Bodice Style")
            Case "Panty Style"
                VELSANIASetSwimwearCounts("Panty Style")
            Case "Leg Style"
                VELSANIASetSwimwearCounts("Leg Style")
        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the toddler garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetToddlerItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        ' Neckline changes here also rewrite the collar and, for one neckline, the closure, so
        ' these fields can change without the user picking them.
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
            Case "Sleeve Style"
                VELSANIASetSleeveComponentCounts()
            Case "Front Neckline"
                ' Neckline 11 forces collar 26 with the "Notched" text and, when the closure is 0,
                ' 3 or 4, switches it to 1 "Front Button"; other closures are kept. Any other
                ' neckline clears the collar to 0 "No Collar".
                If udtStyle.FNeckline = 11 Then
                    udtStyle.CollarStyle = 26
                    udtStyleText.CollarStyle = "Notched"
                    Select Case udtStyle.UClosure
                        Case 0, 3, 4
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Front Button"
                    End Select
                Else
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                End If
                ' Necklines 2, 5 and 6 set the collar count to False. All other necklines reload
                ' it through VELSANIAGetOptionCount.
                Select Case udtStyle.FNeckline
                    Case 2, 5, 6
                        udtCount.CollarStyle = False
                    Case Else
                        udtCount.CollarStyle = VELSANIAGetOptionCount("CollarStyle")
                End Select
            Case "Pant Length"
            Case "Closure"
                ' Toddler closures are reset through their own routine rather than through the hem
                ' shape visibility call used by tops and dresses.
                VELSANIASetDesignerToddlerClosures()
            Case "Skirt Style"
                ' Only "Skirt Style" refreshes toddler counts; "Pant Length" above matches and
                ' does nothing.
                VELSANIASetToddlerCounts("Skirt Style")
        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the infant garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup">Text describing the current item</param>
    ''' <param name="iItemTag">Value describing the flag for the options</param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetInfantItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            '*********************************************
            'Style 
            '*********************************************
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav
                'set options
                VELSANIASetDesignerGarmentOptions()
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
            Case "Front Neckline"
                ' Same collar count rule as the toddler handler, but here the collar style value
                ' itself is left unchanged.
                Select Case udtStyle.FNeckline
                    Case 2, 5, 6
                        udtCount.CollarStyle = False
                    Case Else
                        udtCount.CollarStyle = VELSANIAGetOptionCount("CollarStyle")
                End Select
            Case "Sleeve Style"
                VELSANIASetSleeveComponentCounts()
            Case "Skirt Style"
                ' Only "Circle" turns the hemline treatment count off; choosing another skirt
                ' afterwards does not turn it back on in this routine.
                Select Case udtStyleText.LStyle
                    Case "Circle"
                        udtCount.HemlineTreatment = False
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' routine to reset the accessories garment type selections to their defaults
    ''' </summary>
    ''' <param name="sStyleGroup"></param>
    ''' <remarks></remarks>
    Private Sub VELSANIASetAccessoriesItems(ByVal sStyleGroup As String)
        ' Only "Style" reacts, and it sets navigation for a single drafting step.
        Select Case sStyleGroup
            Case "Style"
                'reset navigation object
                ReDim giNavigation(40)
                giNavFlag = 0
                ' Unlike the other Style branches, this one leaves gsPreviousNav and
                ' giNavigation(0) as they were and does not reload garment options.
                gsCurrentNav = "Style"
                'update labels and controls
                udtStyle.StyleName = udtStyleText.UStyle
                ResetStyleName(False)
                'set navigation bar items
                navBack.Enabled = False
                ' Back and Next are both off and Draft is on, leaving drafting as the only
                ' available step for accessories.
                navNext.Enabled = False
                navDraft.Enabled = True

        End Select
    End Sub

    ''' <summary>
    ''' procedure to set all designer properties
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub VELSANIASetDesignerGarmentOptions()
        ' Called from every Style branch except accessories. Each Case loads the option counts
        ' before setting the initial options. Types 2 to 5 share the tops initial options and
        ' style visibility and differ only in which count loader runs. Types 12, 13 and 1 get no
        ' visibility call, and types 7 and 9 have no Case, so nothing is loaded for them.
        Select Case giGarmentType
            Case Is = 2
                VELSANIALoadTopsOptionCounts()
                VELSANIASetInitialTopsOptions()
                VELSANIASetStylesVisible()
            Case Is = 3
                VELSANIALoadDressOptionCounts()
                VELSANIASetInitialTopsOptions()
                VELSANIASetStylesVisible()
            Case Is = 4
                VELSANIALoadJacketOptionCounts()
                VELSANIASetInitialTopsOptions()
                VELSANIASetStylesVisible()
            Case Is = 5
                VELSANIALoadJumpsuitOptionCounts()
                VELSANIASetInitialTopsOptions()
                VELSANIASetStylesVisible()
            Case Is = 6
                VELSANIALoadPantsOptionCounts()
                VELSANIASetInitialPantsOptions()
                ' Pants and skirts pass "Style" to their visibility routines, so the visible
                ' styles match the first step.
                VELSANIASetPantStylesVisible("Style")
            Case Is = 8
                VELSANIALoadSkirtOptionCounts()
                VELSANIASetInitialSkirtOptions()
                VELSANIASetSkirtStylesVisible("Style")
            Case Is = 12
                VELSANIALoadSwimwearOptionCounts()
                VELSANIASetInitialSwimwearOptions()
            Case Is = 15
                VELSANIALoadToddlerOptionCounts()
                VELSANIASetInitialToddlerOptions()
                VELSANIASetToddlerStylesVisible("Style")
            Case Is = 13
                VELSANIALoadInfantOptionCounts()
                VELSANIASetInitialInfantOptions()
            Case Is = 1
                VELSANIALoadFitGarmentOptionCounts()
                VELSANIASetInitialFitGarmentOptions()
        End Select
    End Sub
    ''' <summary>
    ''' routine to move to the next navigation step
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub VELSANIAMoveNext()
        ' The current step is read fresh before navigating forward, whereas VELSANIAMovePrevious uses
        ' gsPreviousNav as stored. Types 1, 7 and 9 have no Case here, so Next does nothing for
        ' them.
        Select Case giGarmentType
            Case 2, 4
                VELSANIAGetTopsCurrentNavItem()
                VELSANIATopsNavigation(gsCurrentNav)
            Case Is = 3
                VELSANIAGetDressCurrentNavItem()
                VELSANIADressesNavigation(gsCurrentNav)
            Case Is = 5
                VELSANIAGetJumpsuitCurrentNavItem()
                VELSANIAJumpsuitNavigation(gsCurrentNav)
            Case Is = 6
                VELSANIAGetPantsCurrentNavItem()
                VELSANIAPantsNavigation(gsCurrentNav)
            Case Is = 8
                VELSANIAGetSkirtCurrentNavItem()
                VELSANIASkirtNavigation(gsCurrentNav)
            Case Is = 12
                VELSANIAGetSwimwearCurrentNavItem()
                VELSANIASwimwearNavigation(gsCurrentNav)
            Case Is = 15
                VELSANIAGetToddlerCurrentNavItem()
                VELSANIAToddlerNavigation(gsCurrentNav)
            Case Is = 13
                VELSANIAGetInfantCurrentNavItem()
                VELSANIAInfantsNavigation(gsCurrentNav)
        End Select
    End Sub

    ''' <summary>
    ''' routine to move to the previous step of navigation
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub VELSANIAMovePrevious()
        ' No Get...CurrentNavItem call is made first, so this goes to gsPreviousNav as the last
        ' navigation or Style reset left it; right after a Style click that step is "Style". Types
        ' 1, 7 and 9 have no Case, so Previous does nothing for them.
        Select Case giGarmentType
            Case 2, 4
                VELSANIATopsNavigation(gsPreviousNav)
            Case Is = 3
                VELSANIADressesNavigation(gsPreviousNav)
            Case Is = 5
                VELSANIAJumpsuitNavigation(gsPreviousNav)
            Case Is = 6
                VELSANIAPantsNavigation(gsPreviousNav)
            Case Is = 8
                VELSANIASkirtNavigation(gsPreviousNav)
            Case Is = 12
                VELSANIASwimwearNavigation(gsPreviousNav)
            Case Is = 15
                'toddler
                VELSANIAToddlerNavigation(gsPreviousNav)
            Case Is = 13
                VELSANIAInfantsNavigation(gsPreviousNav)
        End Select
    End Sub
    ''' <summary>
    ''' routine to set the navigation items for the garment types
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub VELSANIASortOptions(ByVal sGarmentType As String)
        ' sGarmentType is read only by Case 9. Every other listed type reruns its navigation
        ' routine on the current step without moving forward or back.
        Select Case giGarmentType
            Case 8
                VELSANIASkirtNavigation(gsCurrentNav)
            Case 6
                VELSANIAPantsNavigation(gsCurrentNav)
            Case 2, 4
                VELSANIATopsNavigation(gsCurrentNav)
            Case Is = 3
                VELSANIADressesNavigation(gsCurrentNav)
            Case Is = 5
                VELSANIAJumpsuitNavigation(gsCurrentNav)
            Case Is = 12
                VELSANIASwimwearNavigation(gsCurrentNav)
            Case Is = 15
                VELSANIAToddlerNavigation(gsCurrentNav)
            Case Is = 13
                VELSANIAInfantsNavigation(gsCurrentNav)
            Case 9
                'remove the primary gallery group
                galleryStyle.Gallery.Groups.RemoveAt(0)
                'reload the main styles
                LoadMainStyles(gsCDesignerData, sGarmentType)
        End Select
    End Sub


#End Region

#End Region

End Module
