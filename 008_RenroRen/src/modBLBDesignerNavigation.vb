' Sends a navigation item chosen in the designer to the gallery content for one garment family:
' activewear, foundation or swimwear. Each routine first selects navPage1 and hides galleryStyle
' and the three option galleries. It then matches the item's label, copies gsPreviousNav into
' gsCurrentNav, and fills galleryStyle through modBLBDesignerDB, or the main style list through
' LoadMainStyles. For some items a visibility routine from another module then trims what was
' loaded, and the galleries are shown again only after the Select finishes without error. Any
' exception goes to GeneralError with the routine's name and is not rethrown.
#Region " Option Declarations "

Option Explicit On
Option Strict On
Option Infer On

#End Region

#Region " Imports "

#End Region

Module modBLBDesignerNavigation

    ''' <summary>
    ''' Handles activewear labels. The label must match a Case exactly. A label that matches no Case
    ''' loads nothing and leaves gsCurrentNav unchanged, but the galleries are still hidden and then
    ''' shown again.
    ''' </summary>
    Friend Sub BLBActivewearNavigation(ByVal sNavItem As String)
        ' Category passed to BLBLoadStyleOptions by the activewear cases that use it; the cases
        ' with dedicated loaders don't take it.
        Const cActivewearOption As String = "ActivewearOptions"
        Try
            ' Selecting navPage1 first makes the gallery page the current one before its contents
            ' are rebuilt.
            navFrame.SelectedPage = navPage1
            ' All four galleries stay hidden while their items are replaced, and they are made
            ' visible again after the Select.
            galleryStyle.Visible = False
            galleryOptions1.Visible = False
            galleryOptions2.Visible = False
            galleryOptions3.Visible = False

            ' Most cases share one shape. gsCurrentNav takes gsPreviousNav, galleryStyle is filled
            ' for one field name such as "FNeck" or "SleeveStyle", and an optional visibility pass
            ' trims the loaded items.
            Select Case sNavItem
                Case "Bodice Style"
                    ' gsCurrentNav is set before the load because most loaders receive it as their
                    ' nav argument. For example, if gsPreviousNav holds "Front Neckline",
                    ' BLBLoadStyleOptions gets that value together with the field "FNeck".
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "BodiceStyle")
                    ' The activewear visibility pass runs here only when the upper style is
                    ' "Bodysuit"; for any other style the bodice styles stay as loaded.
                    If udtStyleText.UStyle = "Bodysuit" Then modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Bodice Length"
                    gsCurrentNav = gsPreviousNav
                    ' Bodice length has its own loader, keyed only by the "ULength" field, with no
                    ' category or gsCurrentNav.
                    modBLBDesignerDB.BLBLoadActivewearBodiceLengthOptions(galleryStyle, "ULength")
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "FNeck")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Back Neckline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "BNeck")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Closure"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "Closure")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Front Darts"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "FDarts")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Back Darts"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "BDarts")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "WaistFit")
                Case "Center Back Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "CbShape")
                Case "Sleeve Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SleeveStyle")
                    ' Sleeve component counts are recomputed before the sleeve visibility routine
                    ' runs, and Sleeve Length keeps the same order.
                    modBLBSetSleevesVisible.BLBSetSleeveComponentCounts()
                    modBLBSetSleevesVisible.BLBSetSleeveStylesVisible()
                Case "Sleeve Length"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SleeveLenOption")
                    modBLBSetSleevesVisible.BLBSetSleeveComponentCounts()
                    ' The sleeve length, hem shape and cuff setters take gsCurrentNav, so each
                    ' receives the same nav value that was just passed to the loader.
                    modBLBSetSleevesVisible.BLBSetSleeveLengthVisible(gsCurrentNav)
                Case "Sleeve Hemline Shape"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SleeveHemShape")
                    modBLBSetSleevesVisible.BLBSetSleeveHemShapeVisible(gsCurrentNav)
                Case "Sleeve Cuff"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SleeveCuff")
                    modBLBSetSleevesVisible.BLBSetSleeveCuffsVisible(gsCurrentNav)
                Case "Sleeve Placket"
                    gsCurrentNav = gsPreviousNav
                    ' This case passes the fixed text "Sleeve Placket" as the nav argument instead
                    ' of gsCurrentNav, so the loader gets that text whatever gsPreviousNav held.
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, "Sleeve Placket", "SleevePlacket")
                Case "Collar Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "CollarStyle")
                    modBLBSetNecklinesVisible.BLBSetCollarStylesVisible()
                Case "Collar Styleline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "CollarStyleline")
                Case "Collar Band"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "CollarBand")
                Case "Hemline Sweep"
                    gsCurrentNav = gsPreviousNav
                    ' Hemline sweep uses a dedicated loader that takes only the "HemSweep" field,
                    ' and the activewear visibility pass then runs on what it loaded.
                    modBLBDesignerDB.BLBLoadHemlineSweepStyleOptions(galleryStyle, "HemSweep")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Hemline Treatment"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "HemlineTreatment")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Hem Shape"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "HemShape")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Pant Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "PantStyle")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Pant Leg Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "PantLegStyle")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Leg Style"
                    gsCurrentNav = gsPreviousNav
                    ' For activewear the "Leg Style" label maps to the "LeotardLegStyle" field,
                    ' while the foundation and swimwear routines map the same label to "LegStyle".
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "LeotardLegStyle")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Panty Styleline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "PantyStyleline")
                Case "Skirt Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SkirtStyle")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Pant Length"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "PantLength")
                    modBLBSetStylesVisible.BLBSetActivewearStylesVisible()
                Case "Length"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "Length")
                Case "Skirt Length"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "SkirtLength")
                Case "Integrated Pocket"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cActivewearOption, gsCurrentNav, "IntegratedPocket")
                    modBLBDesignerPockets.BLBSetIntegratedActivewearPocketsVisible()
                Case "Style"
                    gsCurrentNav = gsPreviousNav
                    ' "Style" doesn't fill galleryStyle through modBLBDesignerDB; it reloads the
                    ' top-level activewear styles from gsVDesignerData.
                    modGalleryItems.LoadMainStyles(gsVDesignerData, "Activewear")
            End Select

            ' Reached only when the Select completes without an exception. If a loader or
            ' visibility routine throws, control jumps to the Catch and the four galleries stay
            ' hidden.
            galleryStyle.Visible = True
            galleryOptions1.Visible = True
            galleryOptions2.Visible = True
            galleryOptions3.Visible = True

        Catch ex As Exception
            ' GetCurrentMethod gives this routine's own name, so GeneralError reports
            ' "BLBActivewearNavigation" as the failing procedure.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Foundation counterpart of the activewear routine. It uses the same hide, load and re-show
    ''' sequence and handles unmatched labels the same way.
    ''' </summary>
    Friend Sub BLBFoundationNavigation(ByVal sNavItem As String)
        Const cFoundationOptions As String = "FoundationOptions"

        Try
            navFrame.SelectedPage = navPage1
            galleryStyle.Visible = False
            galleryOptions1.Visible = False
            galleryOptions2.Visible = False
            galleryOptions3.Visible = False

            Select Case sNavItem
                Case "Style"
                    gsCurrentNav = gsPreviousNav
                    ' Called unqualified, with "Foundation" as the family passed along with
                    ' gsVDesignerData.
                    LoadMainStyles(gsVDesignerData, "Foundation")
                Case "Upper Cup Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "UpperCupStyle")
                Case "Number of Cup Seams"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "NumCupSeams")
                Case "Bra Cup Seamline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "BraCupSeamline")
                Case "Bra Back Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "BraBackStyle")
                Case "Lower Bra Band"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "LowerBraBand")
                Case "Bra Cup Shape"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "BraCupShape")
                Case "Bra Closure"
                    gsCurrentNav = gsPreviousNav
                    ' Bra closure has its own loader keyed only by "BraClosure". Among the
                    ' foundation cases, only this one and "Style" don't call BLBLoadStyleOptions.
                    modBLBDesignerDB.BLBLoadBraClosureStyleOptions(galleryStyle, "BraClosure")
                Case "Strap Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "StrapStyle")
                Case "Styleline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "Styleline")
                    ' Styleline is the only foundation item followed by a visibility pass.
                    modBLBSetFoundationVisible.BLBSetFoundationStylesVisible()
                Case "Leg Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cFoundationOptions, gsCurrentNav, "LegStyle")
            End Select

            ' As in the activewear routine, an exception skips these lines and leaves the
            ' galleries hidden.
            galleryStyle.Visible = True
            galleryOptions1.Visible = True
            galleryOptions2.Visible = True
            galleryOptions3.Visible = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Swimwear counterpart. Besides mapping labels to fields, it branches on udtStyleText for
    ''' front necklines and skirt styles.
    ''' </summary>
    Friend Sub BLBSwimwearNavigation(ByVal sNavItem As String)
        Const cSwimwearOption As String = "SwimwearOptions"

        Try
            navFrame.SelectedPage = navPage1
            galleryStyle.Visible = False
            galleryOptions1.Visible = False
            galleryOptions2.Visible = False
            galleryOptions3.Visible = False

            Select Case sNavItem
                Case "Bodice Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "BodiceStyle")
                    modBLBSetSwimwearVisible.BLBSetSwimwearStylesVisible()
                Case "Front Neckline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "FNeck")
                    ' Front necklines are trimmed only when the bodice style is "Spaghetti Strap";
                    ' any other bodice style keeps the full loaded set.
                    If udtStyleText.BodiceStyle = "Spaghetti Strap" Then modBLBSetSwimwearVisible.BLBSetSwimwearFrontNecklinesVisible()
                Case "Back Style"
                    gsCurrentNav = gsPreviousNav
                    ' The "Back Style" label loads the "BNeck" field, the same field that the
                    ' activewear "Back Neckline" label uses.
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "BNeck")
                Case "Styleline"
                    gsCurrentNav = gsPreviousNav
                    ' Styleline uses a swimwear-specific loader that takes only the field name.
                    modBLBDesignerDB.BLBLoadSwimwearStylelineOptions(galleryStyle, "Styleline")
                Case "Waistline"
                    gsCurrentNav = gsPreviousNav
                    ' The "Waistline" label is served by the swimwear bodice length loader with
                    ' the "ULength" field, and the swimwear visibility pass runs afterwards.
                    modBLBDesignerDB.BLBLoadSwimwearBodiceLengthOptions(galleryStyle, "ULength")
                    modBLBSetSwimwearVisible.BLBSetSwimwearStylesVisible()
                Case "Waist Fit"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "WaistFit")
                Case "Leg Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "LegStyle")
                    modBLBSetSwimwearVisible.BLBSetSwimwearLegStylesVisible()
                Case "Panty Style"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "PantyStyle")
                    modBLBSetSwimwearVisible.BLBSetSwimwearStylesVisible()
                Case "Panty Styleline"
                    gsCurrentNav = gsPreviousNav
                    modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "PantyStyleline")
                    modBLBSetSwimwearVisible.BLBSetSwimwearStylesVisible()
                Case "Skirt Style"
                    gsCurrentNav = gsPreviousNav
                    ' A "Tankini" upper style gets its skirt styles from a dedicated loader. Every
                    ' other UStyle value, including an empty one, gets the generic swimwear skirt
                    ' options.
                    Select Case udtStyleText.UStyle
                        Case "Tankini"
                            modBLBDesignerDB.BLBLoadTankiniSkirtStyles(galleryStyle, "SkirtStyle")
                        Case Else
                            modBLBDesignerDB.BLBLoadStyleOptions(galleryStyle, cSwimwearOption, gsCurrentNav, "SkirtStyle")
                    End Select
                Case "Style"
                    gsCurrentNav = gsPreviousNav
                    ' Reloads the top-level swimwear styles instead of an option field.
                    modGalleryItems.LoadMainStyles(gsVDesignerData, "Swimwear")
            End Select

            ' Shown again only after a successful Select; an exception leaves all four hidden.
            galleryStyle.Visible = True
            galleryOptions1.Visible = True
            galleryOptions2.Visible = True
            galleryOptions3.Visible = True

        Catch ex As Exception
            ' Resolves to "BLBSwimwearNavigation" for the error report.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
