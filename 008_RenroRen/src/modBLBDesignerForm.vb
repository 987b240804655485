''' <summary>
''' Responds to picks in the designer's picture galleries and drives the Next and Draft navigation
''' buttons for three garment types: foundations, activewear and swimwear. A gallery click first
''' records the pick, then goes to the setter for the current giGarmentType, and finally redraws the
''' drawings. Picking from the "Style" group clears the shared navigation history and reloads that
''' garment's option counts and initial options. Next, Previous and sort requests each hand the
''' shared gsCurrentNav or gsPreviousNav value to the navigation routine for the current garment
''' type.
''' </summary>
Module modBLBDesignerForm
    ''' <summary>
    ''' Set when a foundation style turns Next off and Draft on, so that a later pick of any other
    ''' style turns them back only once.
    ''' </summary>
    Dim bResetNavButtons As Boolean = False
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    ''' <summary>
    ''' Records the pick before the per-garment handling, because that handling reads udtStyle and
    ''' udtStyleText. The drawings are redrawn last, after all state changes, even for a garment
    ''' type with no case here. Any exception goes to GeneralError along with this method's name.
    ''' </summary>
    Friend Sub BLBDesignerGalleryItemClick(ByVal sStyleGroup As String, ByVal iItemTag As Integer, ByVal sItemCaption As String)
        'This routine will handle a picture gallery item selection
        Try

            BLBUpdateDesignerStyle(sStyleGroup, iItemTag, sItemCaption)

            Select Case giGarmentType
                Case GarmentType.Foundations
                    BLBSetFoundationItems(sStyleGroup, iItemTag)

                    ' Runs after every foundation pick, not only picks in the Style group, so it
                    ' can override what BLBSetFoundationItems just set. For example, with
                    ' "Longline Bra" as the style, a Panty Style pick of "Bikini" still ends with
                    ' Next off and Draft on. After a listed style, picking "Paneled Corset" turns
                    ' Next on and Draft off again and clears the flag.
                    Select Case udtStyleText.UStyle        'Setting text fields
                        Case "Longline Bra", "Seamless Bra", "Pasties", "Decollete", "16th Early Corset 1", "16th Early Corset 2", "16th Late Corset", "17th Corset 1", "18th Corset"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                            bResetNavButtons = True
                        Case Else
                            ' When the flag is clear, the buttons keep whatever state
                            ' BLBSetFoundationItems left.
                            If bResetNavButtons Then
                                navNext.Enabled = True
                                navDraft.Enabled = False
                                bResetNavButtons = False
                            End If
                    End Select

                Case GarmentType.Activewear
                    BLBSetActivewearItems(sStyleGroup, iItemTag)

                Case GarmentType.Swimwear
                    BLBSetSwimwearItems(sStyleGroup, iItemTag)

            End Select
            BLBUpdateDesignerDrawings()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates foundation state and button states for the gallery group that was picked. Groups not
    ''' named here only get the shared update and redraw.
    ''' </summary>
    Private Sub BLBSetFoundationItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        Select Case sStyleGroup
            Case "Style"

                ' Starts a fresh navigation history: a new 41-slot array (0 to 40), with index 0
                ' holding "Style", which is also both the current and the previous item.
                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"                  'Record the item
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav 'Save the item

                ' Reloads the garment's option counts and initial options, then copies the chosen
                ' style name into udtStyle.
                BLBSetDesignerGarmentOptions()

                udtStyle.StyleName = udtStyleText.UStyle

            Case "Styleline"
                Select Case udtStyleText.UStyle
                    Case "Paneled Corset"
                        ' For "Paneled Corset", Styleline 1 turns BraClosure on and leaves Next
                        ' available. Any other styleline turns the closure off and allows only
                        ' Draft.
                        If udtStyle.Styleline = 1 Then
                            udtCount.BraClosure = True
                            navNext.Enabled = True
                            navDraft.Enabled = False
                        Else
                            udtCount.BraClosure = False
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    Case Else

                End Select

            Case "Panty Style"
                Select Case udtStyleText.PantyStyle
                    ' These panty styles allow only Draft. Every other panty style allows only
                    ' Next.
                    Case "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "No Panties"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Case Else
                        navNext.Enabled = True
                        navDraft.Enabled = False
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Swimwear counterpart. The Style group resets navigation exactly as for foundations. The
    ''' count groups pass their own group name to BLBSetSwimwearCounts.
    ''' </summary>
    Private Sub BLBSetSwimwearItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        'This routine will handle a picture gallery item selection
        Select Case sStyleGroup
            Case "Style"

                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"                  'Record the item
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav 'Save the item

                BLBSetDesignerGarmentOptions()

                udtStyle.StyleName = udtStyleText.UStyle

            Case "Front Neckline"
                BLBSetDesignerSwimwearFrontNeckStyles()

            Case "Back Style"
                BLBSetSwimwearCounts(sStyleGroup)                 'Set the count flags

            Case "Bodice Style"
                BLBSetSwimwearCounts(sStyleGroup)                 'Set the count flags

            Case "Panty Style"
                BLBSetSwimwearCounts(sStyleGroup)                 'Set the count flags

            Case "Leg Style"
                BLBSetSwimwearCounts(sStyleGroup)                 'Set the count flags

            Case "Waistline"
                BLBSetSwimwearCounts(sStyleGroup)                 'Set the count flags
        End Select

    End Sub

    ''' <summary>
    ''' Activewear counterpart. It covers the most groups, and some of them change buttons or
    ''' closure values directly.
    ''' </summary>
    Private Sub BLBSetActivewearItems(ByVal sStyleGroup As String, ByVal iItemTag As Integer)
        'This routine will handle a picture gallery item selection
        Select Case sStyleGroup
            Case "Style"

                ReDim giNavigation(40)
                giNavFlag = 0
                gsCurrentNav = "Style"                  'Record the item
                gsPreviousNav = gsCurrentNav
                giNavigation(giNavFlag) = gsPreviousNav 'Save the item

                BLBSetDesignerGarmentOptions()

                ' Unlike the other garment types, the count flags are also recalculated when a new
                ' style is picked.
                BLBSetActivewearCounts(sStyleGroup)                 'Set the count flags

                udtStyle.StyleName = udtStyleText.UStyle

            Case "Bodice Style"
                BLBSetActivewearCounts(sStyleGroup)                 'Set the count flags

            Case "Front Neckline"
                BLBSetDesignerFrontNeckStyles()
                BLBSetNeckComponentCounts()

            Case "Back Neckline"
                BLBSetNeckComponentCounts()

            ' These groups need nothing beyond the shared update and redraw, so Exit Select just
            ' ends the case.
            Case "Front Darts"
                Exit Select
            Case "Back Darts"
                Exit Select
            Case "Back Closure"
                Exit Select
            Case "Sleeve Style"
                ' Sleeve settings are reset before the sleeve component counts are recalculated
                ' from them.
                BLBResetSleeveSettings()
                BLBSetSleeveComponentCounts()

            Case "Sleeve Length"
                Exit Select
            Case "Sleeve Hemline Shape"
                BLBSetSleeveComponentCounts()

            Case "Sleeve Cuff"
                BLBSetSleevePlacketCounts()

            Case "Collar Style"
                ' Some collar codes clear one closure. Codes 9, 11, 23 and 42 clear UClosure, and
                ' codes 16, 17 and 41 clear BClosure. Both the numeric value and its caption are
                ' set, so the two stay in step. Collar 26 also recalculates the neck component
                ' counts.
                Select Case udtStyle.CollarStyle
                    Case 9, 11, 23, 42
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                    Case 16, 17, 41
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
                If udtStyle.CollarStyle = 26 Then BLBSetNeckComponentCounts()


            Case "Bodice Length"
                BLBSetActivewearCounts(sStyleGroup)
            Case "Skirt Style"
                BLBSetActivewearCounts(sStyleGroup)
            Case "Hemline Sweep"
                BLBSetActivewearCounts(sStyleGroup)
            Case "Hem Shape"
                BLBSetActivewearCounts(sStyleGroup)

            Case "Pant Style", "Hemline", "Pant Leg Style"
                BLBSetActivewearCounts(sStyleGroup)

            Case "Leg Style"
                ' Leg style 5 clears LDarts. If LStyle is also unset, it leaves only Draft
                ' available; otherwise the buttons keep their state. Any other leg style turns
                ' both buttons on and sets LDarts.
                If udtStyle.LeotardLegStyle = 5 Then
                    udtCount.LDarts = False
                    If Not udtCount.LStyle Then
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Else
                    navNext.Enabled = True
                    navDraft.Enabled = True
                    udtCount.LDarts = True
                End If

        End Select

    End Sub

    ''' <summary>
    ''' For the current garment type, runs three steps in a fixed order: load option counts, set
    ''' initial options, make the initial styles visible. An unlisted garment type does nothing.
    ''' </summary>
    Friend Sub BLBSetDesignerGarmentOptions()
        'This function will establish initial sewing and drawing options for the designer
        Select Case giGarmentType
            Case GarmentType.Foundations
                BLBLoadFoundationOptionCounts()        'Load in the option counts
                BLBSetInitialFoundationOptions()        'Set the initial styles
                BLBSetFoundationStylesVisible()         'Set the initial styles visible

            Case GarmentType.Activewear
                BLBLoadActivewearOptionCounts()        'Load in the option counts
                BLBSetInitialActivewearOptions()        'Set the initial styles
                BLBSetActivewearStylesVisible()         'Set the initial styles visible

            Case GarmentType.Swimwear
                BLBLoadSwimwearOptionCounts()        'Load in the option counts
                BLBSetInitialSwimwearOptions()        'Set the initial styles
                BLBSetSwimwearStylesVisible()         'Set the initial styles visible

        End Select
    End Sub

    ''' <summary>
    ''' The garment's Get…CurrentNavItem call runs before gsCurrentNav is read and handed to that
    ''' garment's navigation routine.
    ''' </summary>
    Friend Sub BLBMoveNext()
        Select Case giGarmentType
            Case GarmentType.Foundations
                BLBGetFoundationCurrentNavItem()  '-- determines what current style choice 
                BLBFoundationNavigation(gsCurrentNav)
            Case GarmentType.Activewear
                BLBGetActivewearCurrentNavItem()  '-- determines what current style choice 
                BLBActivewearNavigation(gsCurrentNav)
            Case GarmentType.Swimwear
                BLBGetSwimwearCurrentNavItem()  '-- determines what current style choice 
                BLBSwimwearNavigation(gsCurrentNav)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the stored gsPreviousNav directly. Nothing recalculates it here.
    ''' </summary>
    Friend Sub BLBMovePrevious()
        Select Case giGarmentType
            Case GarmentType.Foundations
                BLBFoundationNavigation(gsPreviousNav)
                Exit Select
            Case GarmentType.Activewear
                BLBActivewearNavigation(gsPreviousNav)
                Exit Select
            Case GarmentType.Swimwear
                BLBSwimwearNavigation(gsPreviousNav)
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Runs the current garment type's navigation again with gsCurrentNav as it stands, without
    ''' refreshing it first.
    ''' </summary>
    Friend Sub BLBSortOptions(ByVal sGarmentType As String)
        Select Case giGarmentType
            Case GarmentType.Foundations
                BLBFoundationNavigation(gsCurrentNav)
            Case GarmentType.Activewear
                BLBActivewearNavigation(gsCurrentNav)
            Case GarmentType.Swimwear
                BLBSwimwearNavigation(gsCurrentNav)
            Case Else
        End Select
    End Sub

End Module
