''' <summary>
''' Routes the application between its MDI child screens and turns the global garment type into form
''' names and the strings used for database lookups and save directories. ShowForm is the hub: for
''' each style screen it copies that form's CAD, picture and web controls into shared globals and
''' sets gsFormFlag and giGarmentType to match, so later drawing code works on whichever screen is
''' current. HideForm, UnloadPrevFormLoaded and UnloadForms release screens keyed by gsFormFlag or
''' gsPrevFormLoadedFlag. ChangeGarmentType and OpenPatterns chain these steps, and KillTempFiles
''' removes scratch pattern, report and image files.
''' </summary>
Module modStartUp

    ''' <summary>
    ''' Switches to the style screen for the current giGarmentType, which the caller must set
    ''' beforehand. UpdateConfigSettings and DrawWomen run before the previous form is disposed. The
    ''' new form name is derived only after that, from the final giGarmentType, so
    ''' GetFormNameForCreateStyle picks the matching screen.
    ''' </summary>
    Friend Sub ChangeGarmentType()

        ' ShowForm clears this flag as well; clearing it here first means the calls between this
        ' line and ShowForm see False even if HideForm had set it.
        gbHideForm = False
        UpdateConfigSettings()
        DrawWomen()
        ' Disposes the form named by gsPrevFormLoadedFlag, not gsFormFlag. A disposed default form
        ' instance is recreated by the VB default-instance mechanism on its next reference, so if
        ' ShowForm below names the same screen it works on a fresh form.
        UnloadPrevFormLoaded()
        ' GetFormNameForCreateStyle falls back to "frmSlopers" for an unknown giGarmentType, so
        ' ShowForm always receives a name it has a case for.
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)

    End Sub

    ''' <summary>
    ''' Tests gsFormFlag against the nine style-screen names. frmAccessories is not among them, so
    ''' the accessories screen yields False. Example: "frmJumpsuits" gives True, while "frmCatalog"
    ''' or an empty flag gives False.
    ''' </summary>
    Friend Function GetStyleScreenFlag() As Boolean
        ' True when the current form is a style creation screen

        Dim bStyleScreen As Boolean = False

        Select Case gsFormFlag
            Case "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSheaths", "frmSkirts", "frmSlopers", "frmHistoric"
                bStyleScreen = True
        End Select

        Return bStyleScreen

    End Function

    ''' <summary>
    ''' Uses the same name list as GetStyleScreenFlag but reads gsPrevFormLoadedFlag, so callers can
    ''' compare the screen being left with the current one. A screen added to one list but not the
    ''' other makes the two checks disagree.
    ''' </summary>
    Friend Function GetPreviousStyleScreenFlag() As Boolean
        ' True when the previously loaded form is a style creation screen

        Dim bStyleScreen As Boolean = False

        Select Case gsPrevFormLoadedFlag
            Case "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSheaths", "frmSkirts", "frmSlopers", "frmHistoric"
                bStyleScreen = True
        End Select

        Return bStyleScreen

    End Function

    ''' <summary>
    ''' Opens the style screen for giGarmentType, then fills its controls through that type's
    ''' Load...Controls routine. ShowForm runs first in every branch, so when the loader is called
    ''' the shared CAD, picture and web globals already point at the newly shown form.
    ''' </summary>
    Friend Sub OpenPatterns()

        ' Track if pattern is open with style - style will open it's GarmentType value on close. Need to restore GarmentType
        If giGarmentType = 0 And gbOpenWithStyle = True Then giGarmentType = udtGlobal.LastSavedGarmentType

        ' This is set before the Select and independently of it. A giGarmentType that matches no
        ' branch below still leaves gsFormFlag as "frmSlopers", taken from the Case Else of
        ' GetFormNameForCreateStyle, while no form is shown and no controls are loaded.
        gsFormFlag = GetFormNameForCreateStyle()

        ' Each branch pairs ShowForm with its loader. For eAccessory, ShowForm binds only CAD1 to
        ' CAD3, picStyleFront and webSummary before LoadAccessoriesControls runs.
        Select Case giGarmentType
            Case modGlobals.Garment.eSlopers
                ShowForm(gsFormFlag)
                LoadSloperControls()

            Case modGlobals.Garment.eBlouses
                ShowForm(gsFormFlag)
                LoadBlouseControls()

            Case modGlobals.Garment.eDresses
                ShowForm(gsFormFlag)
                LoadDressControls()

            Case modGlobals.Garment.eJackets
                ShowForm(gsFormFlag)
                LoadJacketControls()

            Case modGlobals.Garment.eJumpsuits
                ShowForm(gsFormFlag)
                LoadJumpsuitControls()

            Case modGlobals.Garment.ePants
                ShowForm(gsFormFlag)
                LoadPantControls()

            Case modGlobals.Garment.eSheaths
                ShowForm(gsFormFlag)
                LoadSheathControls()

            Case modGlobals.Garment.eSkirts
                ShowForm(gsFormFlag)
                LoadSkirtControls()

            Case modGlobals.Garment.eAccessory
                ShowForm(gsFormFlag)
                LoadAccessoriesControls()

            Case modGlobals.Garment.eHistoric
                ShowForm(gsFormFlag)
                LoadHistoricStyleControls()
        End Select

    End Sub

    ''' <summary>
    ''' Maps a plural category label back to a Garment value. The empty string and any unlisted
    ''' label both return eVoid, so callers cannot tell them apart. There is no "Jumpsuits" label
    ''' here, so that text also gives eVoid. Example: "Skirts" returns eSkirts, while the singular
    ''' "Skirt" from GetGarmentType returns eVoid.
    ''' </summary>
    Friend Function GetGarmentTypeForWildStyles(ByVal sGarmentType As String) As Integer

        Select Case sGarmentType
            Case ""
                Return modGlobals.Garment.eVoid
            Case "Fit Garments"
                Return modGlobals.Garment.eSlopers
            Case "Blouses"
                Return modGlobals.Garment.eBlouses
            Case "Dresses"
                Return modGlobals.Garment.eDresses
            Case "Jackets"
                Return modGlobals.Garment.eJackets
            Case "Pants"
                Return modGlobals.Garment.ePants
            Case "Sheaths"
                Return modGlobals.Garment.eSheaths
            Case "Skirts"
                Return modGlobals.Garment.eSkirts
            Case "Accessories"
                Return modGlobals.Garment.eAccessory
            Case "Historic"
                Return modGlobals.Garment.eHistoric
            Case Else
                Return modGlobals.Garment.eVoid
        End Select

    End Function

    ''' <summary>
    ''' Gives the singular label for database matching, and any value without a case falls back to
    ''' "Fit Garment". Example: eJumpsuits gives "Jumpsuit". eSlopers gives "Fit Garment" with a
    ''' space, unlike "FitGarments" from GetGarmentTypeForSave and "Fit_Garment" from
    ''' GetGarmentTypeForStyleName.
    ''' </summary>
    Friend Function GetGarmentType(ByVal iGarmentType As Integer) As String
        ' Provides a valid string match for database measurements and styles.

        Select Case iGarmentType
            Case modGlobals.Garment.eSlopers
                Return "Fit Garment"

            Case modGlobals.Garment.eBlouses
                Return "Blouse"

            Case modGlobals.Garment.eDresses
                Return "Dress"

            Case modGlobals.Garment.eJackets
                Return "Jacket"

            Case modGlobals.Garment.eJumpsuits
                Return "Jumpsuit"

            Case modGlobals.Garment.ePants
                Return "Pants"

            Case modGlobals.Garment.eSheaths
                Return "Sheath"

            Case modGlobals.Garment.eSkirts
                Return "Skirt"

            Case modGlobals.Garment.eAccessory
                Return "Accessory"

            Case modGlobals.Garment.eHistoric
                Return "Historic"

            Case Else
                Return "Fit Garment"

        End Select

    End Function

    ' Provides a valid string for Save as Directory names.
    Friend Function GetGarmentTypeForSave(ByVal iGarmentType As Integer) As String

        ' Directory names are plural and have no spaces; for example, eSkirts gives "Skirts" here
        ' but "Skirt" from GetGarmentType. eCollection is handled only in this mapping and yields
        ' "Collections". Unlisted values save under "FitGarments", the same folder as slopers.
        Select Case iGarmentType
            Case modGlobals.Garment.eSlopers
                Return "FitGarments"

            Case modGlobals.Garment.eBlouses
                Return "Blouses"

            Case modGlobals.Garment.eDresses
                Return "Dresses"

            Case modGlobals.Garment.eJackets
                Return "Jackets"

            Case modGlobals.Garment.eJumpsuits
                Return "Jumpsuits"

            Case modGlobals.Garment.ePants
                Return "Pants"

            Case modGlobals.Garment.eSheaths
                Return "Sheaths"

            Case modGlobals.Garment.eSkirts
                Return "Skirts"

            Case modGlobals.Garment.eAccessory
                Return "Accessories"

            Case modGlobals.Garment.eHistoric
                Return "Historic"  ' Keep own directory to identify styles

            Case modGlobals.Garment.eCollection
                Return "Collections"

            Case Else
                Return "FitGarments"

        End Select

    End Function

    ''' <summary>
    ''' Reads the global giGarmentType instead of taking a parameter, so its result changes whenever
    ''' ShowForm reassigns that global. The labels match GetGarmentType except for slopers, where
    ''' the space becomes an underscore: eSlopers gives "Fit_Garment", and unlisted values fall back
    ''' to it.
    ''' </summary>
    Friend Function GetGarmentTypeForStyleName() As String
        ' Provides a valid string match database styles file

        Select Case giGarmentType
            Case modGlobals.Garment.eSlopers
                Return "Fit_Garment"

            Case modGlobals.Garment.eBlouses
                Return "Blouse"

            Case modGlobals.Garment.eDresses
                Return "Dress"

            Case modGlobals.Garment.eJackets
                Return "Jacket"

            Case modGlobals.Garment.eJumpsuits
                Return "Jumpsuit"

            Case modGlobals.Garment.ePants
                Return "Pants"

            Case modGlobals.Garment.eSheaths
                Return "Sheath"

            Case modGlobals.Garment.eSkirts
                Return "Skirt"

            Case modGlobals.Garment.eAccessory
                Return "Accessory"

            Case modGlobals.Garment.eHistoric
                Return "Historic"

            Case Else
                Return "Fit_Garment"

        End Select

    End Function

    ''' <summary>
    ''' Also reads giGarmentType. Every returned name is one ShowForm has a case for, and the Case
    ''' Else "frmSlopers" matches ShowForm's own fallback, so an unknown type always lands on the
    ''' sloper screen. Example: eHistoric gives "frmHistoric".
    ''' </summary>
    Friend Function GetFormNameForCreateStyle() As String
        ' Return formname to show for creating styles

        Select Case giGarmentType
            Case modGlobals.Garment.eSlopers
                Return "frmSlopers"

            Case modGlobals.Garment.eBlouses
                Return "frmBlouses"

            Case modGlobals.Garment.eDresses
                Return "frmDresses"

            Case modGlobals.Garment.eJackets
                Return "frmJackets"

            Case modGlobals.Garment.eJumpsuits
                Return "frmJumpsuits"

            Case modGlobals.Garment.ePants
                Return "frmPants"

            Case modGlobals.Garment.eSheaths
                Return "frmSheaths"

            Case modGlobals.Garment.eSkirts
                Return "frmSkirts"

            Case modGlobals.Garment.eAccessory
                Return "frmAccessories"

            Case modGlobals.Garment.eHistoric
                Return "frmHistoric"

            Case Else
                Return "frmSlopers"

        End Select

    End Function

    ''' <summary>
    ''' This overload takes no argument and re-shows whichever screen gsFormFlag currently names.
    ''' </summary>
    Friend Sub ShowForm()
        ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' Opens a screen by name as a child of frmMain. The style screens and frmHistoric also rebind
    ''' the shared globals and write gsFormFlag and giGarmentType to match the form shown. Non-style
    ''' screens leave giGarmentType and the picture and web globals unchanged.
    ''' </summary>
    Friend Sub ShowForm(ByVal sFormFlag As String)
        ' This procedure has been optimized for speed of opening and closing forms.

        Try
            gbHideForm = False   ' Needed for MakeVisibleOrInvisible - Form Control Panels

            Select Case sFormFlag
                Case "frmWelcome"
                    With frmWelcome
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmMeasure"
                    With frmMeasure
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmReport"
                    With frmReport
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmDefaults"
                    With frmDefaults
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' frmSave, frmStyleName and frmReprint are shown without setting WindowState, so
                ' they keep whatever state the form already has.
                Case "frmSave"
                    With frmSave
                        .MdiParent = frmMain
                        .Show()
                    End With

                Case "frmStyleName"
                    With frmStyleName
                        .MdiParent = frmMain
                        .Show()
                    End With


                Case "frmFullScreen"
                    With frmFullScreen
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmReprint"
                    With frmReprint
                        .MdiParent = frmMain
                        .Show()
                    End With

                ' Only the front and back drawing targets are redirected; gActiveCAD, CAD2 and
                ' CAD3 still refer to the controls of the previous screen.
                Case "frmCatalog"
                    gsDrawFrontCAD = frmCatalog.CAD2
                    gsDrawBackCAD = frmCatalog.CAD3
                    With frmCatalog
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmCollections"
                    With frmCollections
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmHistoric"    ' Multiple Design
                    gActiveCAD = frmHistoric.CAD1

                    gsDrawFrontCAD = frmHistoric.CAD2
                    gsDrawBackCAD = frmHistoric.CAD3

                    CAD2 = frmHistoric.CAD2
                    CAD3 = frmHistoric.CAD3
                    picStyleFront = frmHistoric.picStylePicFront
                    picStyleBack = frmHistoric.picStylePicBack

                    webSummary = frmHistoric.webSummary
                    webDimensions = frmHistoric.webDimensions

                    gsFormFlag = "frmHistoric"
                    giGarmentType = modGlobals.Garment.eHistoric

                    With frmHistoric
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' Points gActiveCAD at CADAll rather than a CAD1, and leaves gsFormFlag and
                ' giGarmentType untouched, so after this call giGarmentType still holds whatever
                ' type was last set.
                Case "frmPrint"   ' Multiple Design
                    gActiveCAD = frmPrint.CADAll

                    gsDrawFrontCAD = frmPrint.CAD2
                    gsDrawBackCAD = frmPrint.CAD3

                    CAD2 = frmPrint.CAD2
                    CAD3 = frmPrint.CAD3

                    With frmPrint
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' The following are being used for the creating a style
                Case "frmSlopers"
                    ' Every global in this branch is assigned before Show, so any code that runs
                    ' during Show, such as the form's Load handler on first display, already sees
                    ' this form's controls.
                    gActiveCAD = frmSlopers.CAD1

                    gsDrawFrontCAD = frmSlopers.CAD2
                    gsDrawBackCAD = frmSlopers.CAD3

                    CAD2 = frmSlopers.CAD2
                    CAD3 = frmSlopers.CAD3
                    picStyleFront = frmSlopers.picStylePicFront
                    picStyleBack = frmSlopers.picStylePicBack

                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions

                    ' Writing gsFormFlag here makes a direct ShowForm("frmSlopers") call leave the
                    ' same state as ChangeGarmentType, since the later HideForm and UnloadForms
                    ' calls key off this value.
                    gsFormFlag = "frmSlopers"
                    giGarmentType = modGlobals.Garment.eSlopers
                    With frmSlopers
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmBlouses"
                    gActiveCAD = frmBlouses.CAD1

                    gsDrawFrontCAD = frmBlouses.CAD2
                    gsDrawBackCAD = frmBlouses.CAD3

                    CAD2 = frmBlouses.CAD2
                    CAD3 = frmBlouses.CAD3
                    picStyleFront = frmBlouses.picStylePicFront
                    picStyleBack = frmBlouses.picStylePicBack

                    webSummary = frmBlouses.webSummary
                    webDimensions = frmBlouses.webDimensions

                    gsFormFlag = "frmBlouses"
                    ' giGarmentType is set from the form name, the reverse of
                    ' GetFormNameForCreateStyle, and for every style screen the two mappings
                    ' round-trip. Example: eBlouses gives "frmBlouses", which gives eBlouses.
                    giGarmentType = modGlobals.Garment.eBlouses
                    With frmBlouses
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmDresses"
                    gActiveCAD = frmDresses.CAD1

                    gsDrawFrontCAD = frmDresses.CAD2
                    gsDrawBackCAD = frmDresses.CAD3

                    CAD2 = frmDresses.CAD2
                    CAD3 = frmDresses.CAD3
                    picStyleFront = frmDresses.picStylePicFront
                    picStyleBack = frmDresses.picStylePicBack

                    webSummary = frmDresses.webSummary
                    webDimensions = frmDresses.webDimensions

                    gsFormFlag = "frmDresses"
                    giGarmentType = modGlobals.Garment.eDresses
                    With frmDresses
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmJackets"
                    gActiveCAD = frmJackets.CAD1

                    gsDrawFrontCAD = frmJackets.CAD2
                    gsDrawBackCAD = frmJackets.CAD3

                    CAD2 = frmJackets.CAD2
                    CAD3 = frmJackets.CAD3
                    picStyleFront = frmJackets.picStylePicFront
                    picStyleBack = frmJackets.picStylePicBack

                    webSummary = frmJackets.webSummary
                    webDimensions = frmJackets.webDimensions

                    gsFormFlag = "frmJackets"
                    giGarmentType = modGlobals.Garment.eJackets

                    With frmJackets
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmJumpsuits"
                    gActiveCAD = frmJumpsuits.CAD1
                    gsDrawFrontCAD = frmJumpsuits.CAD2
                    gsDrawBackCAD = frmJumpsuits.CAD3

                    CAD2 = frmJumpsuits.CAD2
                    CAD3 = frmJumpsuits.CAD3
                    picStyleFront = frmJumpsuits.picStylePicFront
                    picStyleBack = frmJumpsuits.picStylePicBack

                    webSummary = frmJumpsuits.webSummary
                    webDimensions = frmJumpsuits.webDimensions

                    gsFormFlag = "frmJumpsuits"
                    giGarmentType = modGlobals.Garment.eJumpsuits

                    With frmJumpsuits
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmPants"
                    gActiveCAD = frmPants.CAD1
                    gsDrawFrontCAD = frmPants.CAD2
                    gsDrawBackCAD = frmPants.CAD3

                    CAD2 = frmPants.CAD2
                    CAD3 = frmPants.CAD3
                    picStyleFront = frmPants.picStylePicFront
                    picStyleBack = frmPants.picStylePicBack

                    webSummary = frmPants.webSummary
                    webDimensions = frmPants.webDimensions

                    gsFormFlag = "frmPants"
                    giGarmentType = modGlobals.Garment.ePants

                    With frmPants
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmSheaths"
                    gActiveCAD = frmSheaths.CAD1
                    gsDrawFrontCAD = frmSheaths.CAD2
                    gsDrawBackCAD = frmSheaths.CAD3

                    CAD2 = frmSheaths.CAD2
                    CAD3 = frmSheaths.CAD3
                    picStyleFront = frmSheaths.picStylePicFront
                    picStyleBack = frmSheaths.picStylePicBack

                    webSummary = frmSheaths.webSummary
                    webDimensions = frmSheaths.webDimensions

                    gsFormFlag = "frmSheaths"
                    giGarmentType = modGlobals.Garment.eSheaths
                    With frmSheaths
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmSkirts"
                    gActiveCAD = frmSkirts.CAD1
                    gsDrawFrontCAD = frmSkirts.CAD2
                    gsDrawBackCAD = frmSkirts.CAD3

                    CAD2 = frmSkirts.CAD2
                    CAD3 = frmSkirts.CAD3
                    picStyleFront = frmSkirts.picStylePicFront
                    picStyleBack = frmSkirts.picStylePicBack

                    webSummary = frmSkirts.webSummary
                    webDimensions = frmSkirts.webDimensions

                    gsFormFlag = "frmSkirts"
                    giGarmentType = modGlobals.Garment.eSkirts
                    With frmSkirts
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmAccessories"
                    gActiveCAD = frmAccessories.CAD1
                    gsDrawFrontCAD = frmAccessories.CAD2
                    gsDrawBackCAD = frmAccessories.CAD3

                    CAD2 = frmAccessories.CAD2
                    CAD3 = frmAccessories.CAD3
                    ' This branch sets neither picStyleBack nor webDimensions, so those two
                    ' globals keep the controls of whichever style screen was shown before.
                    picStyleFront = frmAccessories.picStylePicFront

                    webSummary = frmAccessories.webSummary

                    gsFormFlag = "frmAccessories"
                    giGarmentType = modGlobals.Garment.eAccessory
                    With frmAccessories
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' Any unrecognised name, including an empty string, opens the sloper screen. It
                ' also overwrites gsFormFlag with "frmSlopers", so the unrecognised name is not
                ' kept for HideForm or the unload routines.
                Case Else
                    ' This form should not show. Shows default form = first modGlobals.Garment.Sloper
                    gActiveCAD = frmSlopers.CAD1
                    gsDrawFrontCAD = frmSlopers.CAD2
                    gsDrawBackCAD = frmSlopers.CAD3

                    CAD2 = frmSlopers.CAD2
                    CAD3 = frmSlopers.CAD3
                    picStyleFront = frmSlopers.picStylePicFront
                    picStyleBack = frmSlopers.picStylePicBack

                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions

                    gsFormFlag = "frmSlopers"
                    giGarmentType = modGlobals.Garment.eSlopers

                    With frmSlopers
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

            End Select

        Catch ex As Exception
            ' Errors are reported under this method's name and are not rethrown. Globals assigned
            ' before the failure stay assigned, so a failed Show can leave them pointing at a form
            ' that is not displayed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the screen named by gsFormFlag without disposing it. Only the style screens and
    ''' frmHistoric set gbHideForm to True. Names with no case here, such as frmDefaults,
    ''' frmCollections, frmStyleName, frmFullScreen or frmReprint, are left visible. ShowForm and
    ''' ChangeGarmentType both clear gbHideForm again.
    ''' </summary>
    Friend Sub HideForm()
        ' CAD Form Control Panels Transition from close via MakeVisibleOrInvisible - Transitions need optimized instead.
        ' SONAR-When CAD form removed from MDI, the program throws an exception on ShowChildren Optimization
        ' This procedure has been optimized for speed of opening and closing forms.

        Select Case gsFormFlag
            ' This procedure will only be called if the next form launch is NOT a child form()
            ' Visibility is turned off for child forms when pleasing the form requested
            ' A very few of these forms are standalone with their own buttons and control panels,
            ' frmCatalog-form is a child form but delivered as standalone.
            ' The titles are as listed.

            Case "frmWelcome" ' Welcome
                ' The non-style screens are hidden without touching gbHideForm, so the flag keeps
                ' whatever value it already had.
                frmWelcome.Hide()

            Case "frmReport" ' Custom Measurements Report
                frmReport.Hide()

            Case "frmMeasure" ' Custom Measurements-Template
                frmMeasure.Hide()

            Case "frmPrint" ' Summary Report
                frmPrint.Hide()

            Case "frmSave" ' Save-Welcome
                frmSave.Hide()

            Case "frmCatalog" ' Catalog
                frmCatalog.Hide()

            Case "frmSlopers" ' Slopers
                frmSlopers.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmBlouses" ' Blouses
                frmBlouses.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmDresses" ' Dresses
                frmDresses.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmJackets" ' Jackets
                frmJackets.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmJumpsuits" ' Jumpsuits
                frmJumpsuits.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmPants" ' Pants
                frmPants.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmSheaths" ' Sheaths
                frmSheaths.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmSkirts" ' Skirts
                frmSkirts.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmAccessories" ' Accessories
                frmAccessories.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmHistoric" ' Historic Styles
                frmHistoric.Hide()
                gbHideForm = True   ' Transition disabled

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the form named by gsPrevFormLoadedFlag and leaves that flag unchanged. An empty or
    ''' unknown flag does nothing, and frmReport, frmDefaults, frmCollections and the other unlisted
    ''' screens are never disposed here.
    ''' </summary>
    Friend Sub UnloadPrevFormLoaded()
        ' CAD Form Control Panels Transition from close via MakeVisibleOrInvisible - Transitions need optimized instead.
        ' This procedure has been optimized for speed of opening and closing forms.

        Select Case gsPrevFormLoadedFlag

            Case "frmWelcome" ' Welcome
                frmWelcome.Dispose()

            Case "frmMeasure" ' Custom Measurements-Template
                frmMeasure.Dispose()

            Case "frmPrint"         ' Material to Cut
                frmPrint.Dispose()

            Case "frmSave" ' Save-Welcome
                frmSave.Dispose()

            Case "frmCatalog" ' Catalog
                frmCatalog.Dispose()

            Case "frmSlopers" ' Slopers
                frmSlopers.Dispose()

            Case "frmBlouses" ' Blouses
                frmBlouses.Dispose()

            Case "frmDresses" ' Dresses
                frmDresses.Dispose()

            Case "frmJackets" ' Jackets
                frmJackets.Dispose()

            Case "frmJumpsuits" ' Jumpsuits
                frmJumpsuits.Dispose()

            Case "frmPants" ' Pants
                frmPants.Dispose()

            Case "frmSheaths" ' Sheaths
                frmSheaths.Dispose()

            Case "frmSkirts" ' Skirts
                frmSkirts.Dispose()

            Case "frmAccessories" ' Accessories
                frmAccessories.Dispose()

            Case "frmHistoric" ' Historic Styles
                frmHistoric.Dispose()

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the current screen named by gsFormFlag, then resets the flag to "frmWelcome". When
    ''' gsPrevFormLoadedFlag is "frmMeasure", DrawWomen runs first, before anything is disposed.
    ''' Because the reset is unconditional, even an unmatched name ends as "frmWelcome".
    ''' </summary>
    Friend Sub UnloadForms()
        ' CAD Form Control Panels Transition from close via MakeVisibleOrInvisible - Transitions need optimized instead.
        ' This procedure has been optimized for speed of opening and closing forms.

        If gsPrevFormLoadedFlag = "frmMeasure" Then DrawWomen()

        ' Properly shut down any Forms that do not unload form as they transit to other forms.
        Select Case gsFormFlag

            ' The case list matches the one in UnloadPrevFormLoaded, but here it is keyed by the
            ' current form; frmReport appears in neither list.
            Case "frmWelcome" ' Welcome
                frmWelcome.Dispose()

            Case "frmMeasure" ' Custom Measurements-Template
                frmMeasure.Dispose()

            Case "frmPrint"         ' Material to Cut
                frmPrint.Dispose()

            Case "frmSave" ' Save-Welcome
                frmSave.Dispose()

            Case "frmCatalog" ' Catalog
                frmCatalog.Dispose()

            Case "frmSlopers" ' Slopers
                frmSlopers.Dispose()

            Case "frmBlouses" ' Blouses
                frmBlouses.Dispose()

            Case "frmDresses" ' Dresses
                frmDresses.Dispose()

            Case "frmJackets" ' Jackets
                frmJackets.Dispose()

            Case "frmJumpsuits" ' Jumpsuits
                frmJumpsuits.Dispose()

            Case "frmPants" ' Pants
                frmPants.Dispose()

            Case "frmSheaths" ' Sheaths
                frmSheaths.Dispose()

            Case "frmSkirts" ' Skirts
                frmSkirts.Dispose()

            Case "frmAccessories" ' Accessories
                frmAccessories.Dispose()

            Case "frmHistoric" ' Historic Styles
                frmHistoric.Dispose()

        End Select

        ' Emergency trap to prevent unloading welcome screen that is needed
        gsFormFlag = "frmWelcome"

    End Sub

    ''' <summary>
    ''' Deletes fixed scratch files under gsSystemPath\Contents. Each path is removed only when it
    ''' exists and FileInUse reports it free, so a locked file stays in place. VB's And evaluates
    ''' both operands, so FileInUse is also called for a file that does not exist.
    ''' </summary>
    Friend Sub KillTempFiles()
        ' Kill the Temporary files that are not needed when turning off application.

        Dim sFile As String = ""
        Dim sPath As String = ""
        Dim sFullPathName As String = ""

        ' All the deletes share this one Try, so an exception from any Kill or FileInUse call
        ' jumps to the handler, and the files after it in the list are not attempted.
        Try
            ' Kill the Temporary .pat files.
            sPath = gsSystemPath & "\Contents\"

            ' gsSystemPath is joined without a separator check. "C:\App" gives
            ' "C:\App\Contents\Torso.las", and a trailing backslash on gsSystemPath would double
            ' it.
            sFullPathName = sPath & "Torso.las"
            ' The six .las files and the two .pat files are checked in this order, each on its
            ' own. A missing file simply skips its Kill and does not stop the checks that follow.
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "Collar.las"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "Sleeve.las"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "Lower.las"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "Pocket.las"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "Facing.las"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "patterns.pat"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "temp.pat"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            ' Delete the Temp HTML for the Summary Report, Custom Measurements and Glossary reports, if not needed
            sFullPathName = sPath & "HTML\Summary.htm"
            ' The three report pages sit under Contents\HTML. sPath already ends in a backslash,
            ' so "HTML\Summary.htm" is joined without adding another separator.
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "HTML\GuideSheet.htm"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "HTML\Glossary.htm"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            ' Delete the temp Material to Cut Images not needed for Print or Guide Sheet
            If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmGuideSheet" Then

                ' Delete the Temp_Front.png - Material to Cut Images
                sFullPathName = gsSystemPath & "\Contents\Images\Temp_Front.png"
                ' Both images are kept while gsFormFlag is "frmPrint" or "frmGuideSheet". For any
                ' other value, including the "frmWelcome" that UnloadForms leaves behind, both
                ' inequalities are true and the images are deleted.
                If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)
                ' Delete the Temp_Back.png - Material to Cut Images
                sFullPathName = gsSystemPath & "\Contents\Images\Temp_Back.png"
                If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)
            End If

        Catch ex As Exception
            ' Failures are logged through GeneralError with this method's name and are not
            ' rethrown, so callers carry on normally.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
