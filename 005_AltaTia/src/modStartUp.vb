' Switches the program between garment types and manages the MDI child screens that go with them,
' all through shared global state. giGarmentType holds the current garment code, gsFormFlag names
' the screen now shown and gsPrevFormLoadedFlag names the one shown before it. OpenPatterns and
' ChangeGarmentType turn the garment code into a form name, then call ShowForm, which points the
' shared CAD, picture and web references at that form and shows it inside frmMain. Several lookup
' functions turn the same integer code into the different strings used for file names, folders,
' the Designer and style names. Cleanup routines hide or dispose screens by flag and delete the
' temporary pattern, HTML, image and undo files.
Option Strict Off
Option Explicit On

Imports System.Reflection

''' <summary>
''' Every routine here reads or writes globals such as giGarmentType, gsFormFlag,
''' gsPrevFormLoadedFlag and gbHideForm instead of taking parameters, so the order in which callers
''' set those globals decides the result.
''' </summary>
Module modStartUp


    ''' <summary>
    ''' Expects giGarmentType to hold the new choice already, because GetFormNameForCreateStyle
    ''' reads it to pick the screen to open.
    ''' </summary>
    Friend Sub ChangeGarmentType()
        gbHideForm = False

        '   Reload data to reflect the new garment choice
        UpdateConfigSettings()
        ' Configuration is updated and DrawChild runs before the old screen is disposed, so both
        ' happen while the previous form still exists.
        DrawChild()

        '   Close all open forms
        UnloadPrevFormLoaded()

        '   Load the form that corresponds to new garment type
        gsFormFlag = GetFormNameForCreateStyle()
        ' The old screen named by gsPrevFormLoadedFlag is disposed first, and the new one is then
        ' shown by name. ShowForm also sets giGarmentType and gsFormFlag again to match that form.
        ShowForm(gsFormFlag)
    End Sub


    ''' <summary>
    ''' The whole routine runs under On Error Resume Next, so a failed delete or load skips only
    ''' that statement and the remaining steps still run. The caller gets no report of the failure.
    ''' </summary>
    Friend Sub ResetDefaults()
        '   Resets the setup and fit defaults for the current garment type

        On Error Resume Next

        '   Delete the records, if any, for the current garment type from the design defaults tables
        If CheckforDesignDefaultsRecord() Then
            ' The design defaults are cleared from both the main table and the temp table before
            ' the factory settings are reloaded, so both tables are empty for this garment type
            ' when LoadFactoryDefaultSettings runs.
            DeleteDesignDefaultsRecord()
        End If

        If CheckforTempDesignDefaultsRecord() Then
            ' The temp table is checked and cleared on its own, so a record left in only one of
            ' the two tables is still removed.
            DeleteTempDesignDefaultsRecord()
        End If

        '   Create the recordset for the current garment type from the lookup tables
        LoadFactoryDefaultSettings()

        '   Delete the records, if any, for the current garment type from the fit defaults table
        If CheckforFitDefaultsRecord() Then
            ' The fit defaults use the same delete-then-reload order as the design defaults above,
            ' on their own pair of tables.
            DeleteFitDefaultsRecord()
        End If

        If CheckforTempFitDefaultsRecord() Then
            DeleteTempFitDefaultsRecord()
        End If

        '   Create the recordset for the current garment type from the lookup tables
        LoadFactoryFitDefaultSettings()

        '   Refresh the description below each list
        Select Case giGarmentType
            Case 1
                ' Slopers (code 1) refresh only their own lists. The ease lists are left out on
                ' purpose, as the check after this Select explains.
                LoadSloperComboBoxes()

            Case 2
                ' The top, dress, jacket and jumpsuit codes (2 to 5) all add sleeve and collar
                ' lists to their own garment lists.
                LoadBlouseComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()

            Case 3
                LoadDressComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()

            Case 4
                LoadJacketComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()

            Case 5
                LoadJumpsuitComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()

            Case 6
                ' Pants (6) and skirts (8) have no sleeve or collar lists to refresh.
                LoadPantsComboBoxes()

            Case 8
                LoadSkirtComboBoxes()

            Case 13
                ' Infant (13) and toddler (14) load the ease lists inside their case as well as in
                ' the shared step after the Select.
                LoadInfantComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

            Case 14
                LoadToddlerComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

            Case 12
                ' Codes with no case here, such as 9, refresh no garment-specific lists, but they
                ' still reach the ease step below.
                LoadSwimwearComboBoxes()
        End Select

        '   Do not move this outside the condition or you will get 4 copies of the bodice and skirt desc.
        If Not giGarmentType = 1 Then
            ' This runs for every code except 1, including codes that have no case above.
            LoadEaseComboBoxes()
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when gsFormFlag names one of the ten garment style screens. Any other
    ''' name, including frmAccessories, falls through to the implicit default return of False.
    ''' </summary>
    Friend Function GetStyleScreenFlag() As Boolean
        Select Case gsFormFlag

            Case "frmSlopers",
                "frmBlouses",
                "frmDresses",
                "frmJackets",
                "frmJumpsuits",
                "frmPants",
                "frmSkirts",
                "frmSwimwear",
                "frmInfants",
                "frmToddlers"

                ' For example, gsFormFlag = "frmPants" returns True and "frmMeasure" returns
                ' False.
                Return True

        End Select

    End Function

    ''' <summary>
    ''' Same list as GetStyleScreenFlag, but it tests the screen shown before the current one. That
    ''' lets callers tell whether they are leaving a style screen.
    ''' </summary>
    Friend Function GetPreviousStyleScreenFlag() As Boolean
        Select Case gsPrevFormLoadedFlag

            Case "frmSlopers",
                "frmBlouses",
                "frmDresses",
                "frmJackets",
                "frmJumpsuits",
                "frmPants",
                "frmSkirts",
                "frmSwimwear",
                "frmInfants",
                "frmToddlers"

                Return True

        End Select

    End Function

    ''' <summary>
    ''' Builds the style screen for the current garment code and shows the wait cursor while it
    ''' works. The Finally block puts the default cursor back even when an error is reported.
    ''' </summary>
    Friend Sub OpenPatterns()

        Try
            frmMain.Cursor = Cursors.WaitCursor

            '   Initialize the variable
            If giGarmentType = 0 And gbOpenWithStyle Then
                ' Only a code of 0 (no garment chosen yet) is replaced by the last saved type, and
                ' only when opening with a style. A code that is already set is kept as it is.
                giGarmentType = udtGlobal.LastSavedGarmentType
            End If

            '   Get the form name
            gsFormFlag = GetFormNameForCreateStyle()

            '   Load the next screen and it's associated screen items
            Select Case giGarmentType
                Case 1 'FitGarments - Slopers
                    ' Each case calls ShowForm before its loader. By the time the loader runs,
                    ' gActiveCAD, CAD2, CAD3 and the picture and web references already point at
                    ' the newly shown form.
                    ShowForm(gsFormFlag)
                    LoadSloperControls()

                Case 2 'Tops - Blouses
                    ShowForm(gsFormFlag)
                    LoadBlouseControls()

                Case 3 'Dresses
                    ShowForm(gsFormFlag)
                    LoadDressControls()

                Case 4 'Jackets
                    ShowForm(gsFormFlag)
                    LoadJacketControls()

                Case 5
                    ' Code 5 is jumpsuits, which matches the frmJumpsuits mapping in
                    ' GetFormNameForCreateStyle.
                    ShowForm(gsFormFlag)
                    LoadJumpsuitControls()

                Case 6 'Pants
                    ShowForm(gsFormFlag)
                    LoadPantControls()

                Case 8 'Skirts
                    ShowForm(gsFormFlag)
                    LoadSkirtControls()

                Case 12
                    ShowForm(gsFormFlag)
                    LoadSwimwearControls()

                Case 13
                    ShowForm(gsFormFlag)
                    LoadInfantControls()

                Case 14 'Toddlers
                    ShowForm(gsFormFlag)
                    LoadToddlerControls()

                Case 9
                    ShowForm(gsFormFlag)
                    ' Code 9 is the accessories screen, as mapped in GetFormNameForCreateStyle.
                    LoadAccessoriesControls()

            End Select
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' The error is passed to GeneralError with this method's name. It is not re-thrown, so
            ' the caller carries on.
            GeneralError(sProcName, ex)
        Finally
            frmMain.Cursor = Cursors.Default

        End Try
    End Sub


    ''' <summary>
    ''' Converts the garment-type text taken from a style file name back into its integer code. For
    ''' example, "Skirts" gives 8 and "Toddlers" gives 14.
    ''' </summary>
    Friend Function GetGarmentTypeForWildStyles(sGarmentType As String) As Integer
        '   This function returns the garment type flag that represents the passed garment type
        '   (which is retrieved from the style file name) when opening a wild style with a style.
        '       Note: The blank option accounts for older wild styles that have no garment type
        '   associated with them.

        Select Case sGarmentType
            Case ""
                ' A blank type gives 0, the same value that OpenPatterns treats as "no garment
                ' chosen yet".
                Return 0

            Case "Fit Garments"
                Return 1

            Case "Blouses"
                Return 2

            Case "Dresses"
                Return 3

            Case "Jackets"
                Return 4

            Case "Pants"
                Return 6

            Case "Skirts"
                Return 8

            Case "Swimwear"
                Return 12

            Case "Infants"
                Return 13

            Case "Toddlers"
                Return 14

            Case "Accessories"
                ' Any text not listed here reaches the end of the function and returns the Integer
                ' default of 0, just like the blank case.
                Return 9

        End Select

    End Function

    ''' <summary>
    ''' Each lookup function from here down returns a different spelling for the same code. For code
    ''' 1 they give "Fit Garment", "FitGarment", "FitGarments" and "Fit_Garment", so one cannot
    ''' stand in for another.
    ''' </summary>
    Friend Function GetGarmentType(iGarmentType As Integer) As String
        '   This function returns the garment type for the Extra Data String and Guide Sheet

        Select Case iGarmentType

            Case 1
                Return "Fit Garment"

            Case 2
                ' Code 2 is written as "Top" here, while its form is frmBlouses and its save
                ' folder is "Tops".
                Return "Top"

            Case 3
                Return "Dress"

            Case 4
                Return "Jacket"

            Case 5
                Return "Jumpsuit"

            Case 6
                Return "Pants"

            Case 8
                Return "Skirt"

            Case 12
                Return "Swimwear"

            Case 13
                Return "Infants"

            Case 14
                Return "Toddlers"

            Case 9
                Return "Accessory"

            Case Else
                ' Unknown codes, including 0, fall back to the fit-garment text instead of
                ' returning an empty string.
                Return "Fit Garment"

        End Select

    End Function

    ''' <summary>
    ''' Same codes as GetGarmentType, but with the Designer's spellings. For example, code 1 gives
    ''' "FitGarment" with no space, 13 gives "Infant" in the singular and 9 gives "Accessories".
    ''' </summary>
    Friend Function GetGarmentTypeForDesigner(iGarmentType As Integer) As String
        '   This function returns the garment type for the Designer

        Select Case iGarmentType

            Case 1
                Return "FitGarment"

            Case 2
                Return "Top"

            Case 3
                Return "Dress"

            Case 4
                Return "Jacket"

            Case 5
                Return "Jumpsuit"

            Case 6
                Return "Pants"

            Case 8
                Return "Skirt"

            Case 12
                Return "Swimwear"

            Case 13
                Return "Infant"

            Case 14
                Return "Toddler"

            Case 9
                Return "Accessories"

            Case Else
                Return "FitGarment"

        End Select

    End Function

    ''' <summary>
    ''' Unlike the other lookups, this one reads the global giGarmentType instead of taking a
    ''' parameter. Callers must set that global first.
    ''' </summary>
    Friend Function GetFormNameForCreateStyle() As String
        '       This function is used to set the initial form flag value for when the style
        '       is opened in Create Style and for closing the previous screen and loading
        '       should the user change garment types when in Create Style at a style screen.

        Select Case giGarmentType

            Case 1
                Return "frmSlopers"

            Case 2
                Return "frmBlouses"

            Case 3
                Return "frmDresses"

            Case 4
                Return "frmJackets"

            Case 5
                Return "frmJumpsuits"

            Case 6
                Return "frmPants"

            Case 12
                ' For example, giGarmentType = 12 returns "frmSwimwear", which ShowForm then
                ' matches by this exact string.
                Return "frmSwimwear"

            Case 8
                Return "frmSkirts"

            Case 13
                Return "frmInfants"

            Case 14
                Return "frmToddlers"

            Case 9
                Return "frmAccessories"

            Case Else
                ' Any unmapped code opens the sloper screen, matching ShowForm's own Case Else
                ' fallback.
                Return "frmSlopers"

        End Select

    End Function

    ''' <summary>
    ''' The returned name becomes a folder name, so it is plural where the other lookups are
    ''' singular. For example, 4 gives "Jackets" here but "Jacket" from GetGarmentType.
    ''' </summary>
    Friend Function GetGarmentTypeForSave(iGarmentType As Integer) As String
        '   This function returns the garment type used to create the folder under the garment type
        '   folder to save the new style in.
        '   The base garment type is not used (Infants for Infants and Infant Toddler, Infant).
        '   The recipe is saved in either the Infant or Toddler folder.

        Select Case iGarmentType

            Case 1
                Return "FitGarments"

            Case 2
                Return "Tops"

            Case 3
                Return "Dresses"

            Case 4
                Return "Jackets"

            Case 5
                Return "Jumpsuits"

            Case 6
                Return "Pants"

            Case 8
                Return "Skirts"

            Case 12
                Return "Swimwear"

            Case 13
                Return "Infants"

            Case 14
                Return "Toddlers"

            Case 9
                Return "Accessories"

            Case Else
                ' An unknown code saves into the FitGarments folder instead of failing.
                Return "FitGarments"

        End Select

    End Function

    ''' <summary>
    ''' Reads giGarmentType and gbInfantChart instead of parameters. It returns the underscore form
    ''' "Fit_Garment", which contains no space.
    ''' </summary>
    Friend Function GetGarmentTypeForStyleName() As String
        '   This function returns the garment type appended to the style name.

        If gbInfantChart Then
            ' The infant-chart flag takes priority over the garment code. For example,
            ' giGarmentType = 14 with gbInfantChart set gives "Infant", not "Toddler".
            Return "Infant"
        Else
            Select Case giGarmentType
                Case 1
                    Return "Fit_Garment"

                Case 2
                    Return "Top"

                Case 3
                    Return "Dress"

                Case 4
                    Return "Jacket"

                Case 5
                    Return "Jumpsuit"

                Case 6
                    Return "Pants"

                Case 8
                    Return "Skirt"

                Case 12
                    Return "Swimwear"

                Case 13
                    Return "Infant"

                Case 14
                    Return "Toddler"

                Case 9
                    Return "Accessory"

            End Select

            ' Reached only when the garment code matches none of the cases above, such as 0.
            Return "Fit_Garment"
        End If

    End Function

    ''' <summary>
    ''' Shows the named screen as a child of frmMain. For style screens it first redirects the
    ''' shared CAD, picture and web globals to that form's controls, then sets gsFormFlag and
    ''' giGarmentType to match it.
    ''' </summary>
    Friend Sub ShowForm(sFormFlag As String)

        Try
            ' Clears the flag that HideForm sets, because the screen being shown is no longer
            ' hidden.
            gbHideForm = False

            '   Set the CAD variables to the proper form so you can select the proper form and all loaded controls have a
            '   value because a control array can now load without the doc. window being open.  CAD objects in all the
            '   screens have not been opened yet.

            Select Case sFormFlag

                Case "frmWelcome"
                    ' The utility screens only get the MDI parent and are shown. They leave
                    ' gsFormFlag and giGarmentType unchanged, so callers that need the flag must
                    ' set it themselves.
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

                Case "frmSave"
                    ' frmSave, frmStyleName and frmReprint are not maximised, so they keep their
                    ' designed size inside frmMain.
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

                Case "frmCatalog"
                    ' The catalog sets only the front and back drawing references and leaves
                    ' gActiveCAD pointing at whatever it held before.
                    gsDrawFrontCAD = frmCatalog.CAD2
                    gsDrawBackCAD = frmCatalog.CAD3

                    With frmCatalog
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmPrint"
                    ' The print screen uses its CADAll control as the active CAD and has no
                    ' picture or web references to assign.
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

                Case "frmSlopers"
                    ' The same assignments appear in every style case. CAD1 becomes the active
                    ' drawing and CAD2 and CAD3 become the front and back views, held both in the
                    ' gsDraw globals and in the module-level CAD2 and CAD3.
                    gActiveCAD = frmSlopers.CAD1
                    gsDrawFrontCAD = frmSlopers.CAD2
                    gsDrawBackCAD = frmSlopers.CAD3

                    CAD2 = frmSlopers.CAD2
                    CAD3 = frmSlopers.CAD3

                    picStyleFront = frmSlopers.picStylePicFront
                    picStyleBack = frmSlopers.picStylePicBack

                    webSummary = frmSlopers.webSummary
                    webDimensions = frmSlopers.webDimensions

                    ' Setting the flag and code here means that opening a style screen by name
                    ' also changes the current garment type. For example, ShowForm("frmPants")
                    ' leaves giGarmentType = 6.
                    gsFormFlag = "frmSlopers"
                    giGarmentType = 1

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
                    giGarmentType = 2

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
                    giGarmentType = 3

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
                    giGarmentType = 4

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
                    giGarmentType = 5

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
                    giGarmentType = 6

                    With frmPants
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmSwimwear"
                    gActiveCAD = frmSwimwear.CAD1
                    gsDrawFrontCAD = frmSwimwear.CAD2
                    gsDrawBackCAD = frmSwimwear.CAD3

                    CAD2 = frmSwimwear.CAD2
                    CAD3 = frmSwimwear.CAD3

                    picStyleFront = frmSwimwear.picStylePicFront
                    picStyleBack = frmSwimwear.picStylePicBack

                    webSummary = frmSwimwear.webSummary
                    webDimensions = frmSwimwear.webDimensions

                    gsFormFlag = "frmSwimwear"
                    giGarmentType = 12

                    With frmSwimwear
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
                    giGarmentType = 8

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

                    ' Accessories set only the front picture and the summary. picStyleBack and
                    ' webDimensions keep whatever the previously shown style form assigned.
                    picStyleFront = frmAccessories.picStylePicFront

                    webSummary = frmAccessories.webSummary

                    gsFormFlag = "frmAccessories"
                    giGarmentType = 9

                    With frmAccessories
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmInfants"
                    gActiveCAD = frmInfants.CAD1
                    gsDrawFrontCAD = frmInfants.CAD2
                    gsDrawBackCAD = frmInfants.CAD3

                    CAD2 = frmInfants.CAD2
                    CAD3 = frmInfants.CAD3

                    picStyleFront = frmInfants.picStylePicFront
                    picStyleBack = frmInfants.picStylePicBack

                    webSummary = frmInfants.webSummary
                    webDimensions = frmInfants.webDimensions

                    gsFormFlag = "frmInfants"
                    giGarmentType = 13

                    With frmInfants
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmToddlers"
                    gActiveCAD = frmToddlers.CAD1
                    gsDrawFrontCAD = frmToddlers.CAD2
                    gsDrawBackCAD = frmToddlers.CAD3

                    CAD2 = frmToddlers.CAD2
                    CAD3 = frmToddlers.CAD3

                    picStyleFront = frmToddlers.picStylePicFront
                    picStyleBack = frmToddlers.picStylePicBack

                    webSummary = frmToddlers.webSummary
                    webDimensions = frmToddlers.webDimensions

                    gsFormFlag = "frmToddlers"
                    giGarmentType = 14

                    With frmToddlers
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' Any name not listed, such as "frmGuideSheet", opens the sloper screen and resets
                ' the garment code to 1.
                Case Else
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
                    giGarmentType = 1

                    With frmSlopers
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

            End Select
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' Errors are reported through GeneralError and then swallowed, so a failed Show leaves
            ' the globals partly reassigned.
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides, without disposing, the form named by gsFormFlag. gbHideForm is set only for garment
    ''' screens, including frmAccessories, so callers can tell that a style screen was hidden and
    ''' not closed.
    ''' </summary>
    Friend Sub HideForm()
        Select Case gsFormFlag

            Case "frmWelcome"
                ' Utility screens are hidden but leave gbHideForm unchanged. Names not listed
                ' here, such as frmDefaults, are left visible.
                frmWelcome.Hide()

            Case "frmReport"
                frmReport.Hide()

            Case "frmMeasure"
                frmMeasure.Hide()

            Case "frmPrint"
                frmPrint.Hide()

            Case "frmSave"
                frmSave.Hide()

            Case "frmCatalog"
                frmCatalog.Hide()

            Case "frmSlopers"
                frmSlopers.Hide()
                gbHideForm = True

            Case "frmBlouses"
                frmBlouses.Hide()
                gbHideForm = True

            Case "frmDresses"
                frmDresses.Hide()
                gbHideForm = True

            Case "frmJackets"
                frmJackets.Hide()
                gbHideForm = True

            Case "frmJumpsuits"
                frmJumpsuits.Hide()
                gbHideForm = True

            Case "frmPants"
                frmPants.Hide()
                gbHideForm = True

            Case "frmSkirts"
                frmSkirts.Hide()
                gbHideForm = True

            Case "frmSwimwear"
                frmSwimwear.Hide()
                gbHideForm = True

            Case "frmInfants"
                frmInfants.Hide()
                gbHideForm = True

            Case "frmToddlers"
                frmToddlers.Hide()
                gbHideForm = True

            Case "frmAccessories"
                frmAccessories.Hide()
                gbHideForm = True

        End Select
    End Sub

    ''' <summary>
    ''' Disposes the form named by gsPrevFormLoadedFlag but does not clear that flag. With default
    ''' form instances, the next reference to the form's name creates a fresh instance, which runs
    ''' its Load event again.
    ''' </summary>
    Friend Sub UnloadPrevFormLoaded()
        Select Case gsPrevFormLoadedFlag

            ' frmReport and frmDefaults have no case, so they are never disposed by this routine.
            Case "frmWelcome"
                frmWelcome.Dispose()

            Case "frmMeasure"
                frmMeasure.Dispose()

            Case "frmPrint"
                frmPrint.Dispose()

            Case "frmSave"
                frmSave.Dispose()

            Case "frmCatalog"
                frmCatalog.Dispose()

            Case "frmSlopers"
                frmSlopers.Dispose()

            Case "frmBlouses"
                frmBlouses.Dispose()

            Case "frmDresses"
                frmDresses.Dispose()

            Case "frmJackets"
                frmJackets.Dispose()

            Case "frmJumpsuits"
                frmJumpsuits.Dispose()

            Case "frmPants"
                frmPants.Dispose()

            Case "frmSkirts"
                frmSkirts.Dispose()

            Case "frmSwimwear"
                frmSwimwear.Dispose()

            Case "frmInfants"
                frmInfants.Dispose()

            Case "frmToddlers"
                frmToddlers.Dispose()

            Case "frmAccessories"
                frmAccessories.Dispose()

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the current screen and then resets gsFormFlag to frmWelcome. Anything that reads
    ''' gsFormFlag afterwards sees the welcome screen, not the style screen that was closed.
    ''' </summary>
    Friend Sub UnloadForms()
        '   This procedure is used to unload all forms when the user selects to exit Create Style screen.
        '   This is to allow a user to open again by double clicking a style and retriggering the Form Load event.

        '   Start by unloading the previous screen that was loaded

        '       Delay unload only for the Measure screen which is needed to redraw the checkboxes when
        '       when you open a style.
        If gsPrevFormLoadedFlag = "frmMeasure" Then
            ' DrawChild runs here only when the previous screen was frmMeasure, and it runs before
            ' the current form is disposed.
            DrawChild()
        End If

        '   Set the last form flag which triggers deleting the patterns file with
        '   slopers or style patterns in it
        Select Case gsFormFlag

            Case "frmWelcome"
                frmWelcome.Dispose()

            Case "frmMeasure"
                frmMeasure.Dispose()

            Case "frmPrint"
                frmPrint.Dispose()

            Case "frmSave"
                frmSave.Dispose()

            Case "frmCatalog"
                frmCatalog.Dispose()

            Case "frmSlopers"
                frmSlopers.Dispose()

            Case "frmBlouses"
                frmBlouses.Dispose()

            Case "frmDresses"
                frmDresses.Dispose()

            Case "frmJackets"
                frmJackets.Dispose()

            Case "frmJumpsuits"
                frmJumpsuits.Dispose()

            Case "frmPants"
                frmPants.Dispose()

            Case "frmSkirts"
                frmSkirts.Dispose()

            Case "frmSwimwear"
                frmSwimwear.Dispose()

            Case "frmInfants"
                frmInfants.Dispose()

            Case "frmToddlers"
                frmToddlers.Dispose()

            Case "frmAccessories"
                frmAccessories.Dispose()

        End Select

        ' The reset is unconditional, so it happens even when gsFormFlag named a form with no case
        ' above.
        gsFormFlag = "frmWelcome"
    End Sub

    ''' <summary>
    ''' Deletes the temporary pattern, HTML, image and undo files under gsSystemPath\Contents. A
    ''' file is removed only if it exists and FileInUse reports it free, so locked files are
    ''' silently left in place.
    ''' </summary>
    Friend Sub KillTempFiles()
        Dim sFn As String = ""
        Dim sPatternsPath As String = ""
        Dim sFilename As String = ""
        Dim iCt As Integer

        Try
            '   Delete the temporary and slopers files from the Contents Folder
            sPatternsPath = gsSystemPath & "\Contents\"
            sFilename = sPatternsPath & "Torso.las"
            ' One Try wraps every deletion. If Kill throws on one file, every file after it in
            ' this routine is left undeleted.
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "Collar.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "Sleeve.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "Lower.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "Pocket.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "Facing.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "patterns.las"
            ' patterns.las and temp.las are removed along with the per-part files above, so the
            ' next session starts without them.
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "temp.las"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            '   HTML folder
            sFilename = sPatternsPath & "HTML\Summary.htm"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "HTML\GuideSheet.htm"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            sFilename = sPatternsPath & "HTML\Glossary.htm"
            If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename) 'This is a temp. file deleted here

            '   Delete all images here in the Contents Folder except when the user has selected to
            '   print the style SOM from Print screen or when printing the guide sheet.
            If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmGuideSheet" Then

                ' The images sit in their own Images subfolder and are kept whenever gsFormFlag is
                ' frmPrint or frmGuideSheet, because those screens still print them.
                sFilename = gsSystemPath & "\Contents\Images\Temp_Front.png"
                If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

                sFilename = gsSystemPath & "\Contents\Images\Temp_Back.png"
                If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)

            End If 'Is frmPrint

            '   Since the undos are now being saved in Program Files directory, you will want to delete
            '   the undos as long as you are in release mode. Since you are saving the undos between sessions
            '   allowing a user to change their mind they wanted to delete the style, to try and save it
            '   as a style, this feature has been removed. Future plans include allowing a user to save
            '   the undo between retailers so they can continue authoring on a slightly different cameo body.
            If gbReleaseMode Then
                ' The bounds are inclusive, so 26 files are checked: TempUndo0.las through
                ' TempUndo25.las. Undo files with higher numbers are not touched.
                For iCt = 0 To 25
                    sFilename = sPatternsPath & "Undo\TempUndo" & iCt & ".las"
                    If IO.File.Exists(sFilename) And Not FileInUse(sFilename) Then Kill(sFilename)
                Next iCt
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            ' Deletion failures are reported through GeneralError with this method's name and are
            ' not re-thrown to the caller.
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
