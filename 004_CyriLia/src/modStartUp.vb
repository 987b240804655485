Module modStartUp

    ''' <summary>
    ''' Switches to the design screen for the current giGarmentType. The previous form is disposed
    ''' before the new one is shown, and ShowForm then repoints the shared CAD, picture and web
    ''' references.
    ''' </summary>
    Friend Sub ChangeGarmentType()

        gbHideForm = False
        UpdateConfigSettings()
        DrawWomen()
        ' Disposal goes by gsPrevFormLoadedFlag, not gsFormFlag. If the previous form is the one
        ' shown below, ShowForm references a disposed default instance, which is recreated fresh.
        UnloadPrevFormLoaded()
        ' Unknown garment types resolve to "frmSlopers".
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)

    End Sub

    ' Provides a valid string for Save as Directory names.
    Friend Function GetGarmentTypeForSave(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper
                Return "FitGarments"

            Case gtFoundation
                Return "Foundation"

            Case gtActivewear
                Return "Activewear"

            Case gtPants
                Return "Pants"

            Case gtSkirt
                Return "Skirts"

            Case gtSwimwear
                Return "Swimwear"

            Case gtAccessories
                Return "Accessories"

            Case Else
                Return "FitGarments"

        End Select

    End Function

    ' Provides a valid string match database styles file
    Friend Function GetGarmentTypeForStyleName() As String

        Select Case giGarmentType
            Case gtSloper
                Return "Fit_Garment"

            Case gtFoundation
                Return "Foundation"

            Case gtActivewear
                Return "Activewear"

            Case gtPants
                Return "Pants"

            Case gtSkirt
                Return "Skirt"

            Case gtSwimwear
                Return "Swimwear"

            Case gtAccessories
                Return "Accessory"

            Case Else
                Return "Fit_Garment"

        End Select

    End Function

    ' Return formname to show for creating styles
    Friend Function GetFormNameForCreateStyle() As String

        Select Case giGarmentType
            Case gtSloper
                Return "frmSlopers"

            Case gtFoundation
                Return "frmFoundation"

            Case gtActivewear
                Return "frmActivewear"

            Case gtPants
                Return "frmPants"

            Case gtSkirt
                Return "frmSkirts"

            Case gtSwimwear
                Return "frmSwimwear"

            Case gtAccessories
                Return "frmAccessories"

            Case Else
                Return "frmSlopers"

        End Select

    End Function

    ''' <summary>
    ''' Docks the named form in frmMain. Design forms also repoint the shared references
    ''' (gActiveCAD, gsDrawFrontCAD, gsDrawBackCAD, CAD2, CAD3, the picture boxes and web views) and
    ''' set gsFormFlag and giGarmentType. Showing a design form therefore changes the current
    ''' garment type. Other forms leave gsFormFlag as it was.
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

                ' frmSave, frmStyleName and frmReprint are docked without maximizing, so
                ' WindowState stays as it was.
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

                Case "frmCatalog"
                    ' Only the front and back draw targets move to frmCatalog. gActiveCAD, CAD2
                    ' and CAD3 keep whatever the previous design form set.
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

                Case "frmPrint"   ' Multiple Design
                    ' frmPrint uses CADAll as the active CAD. It leaves gsFormFlag, giGarmentType,
                    ' the picture boxes and the web views unchanged.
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
                    giGarmentType = gtSloper
                    With frmSlopers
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
                    giGarmentType = gtPants

                    With frmPants
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmFoundation"
                    gActiveCAD = frmFoundation.CAD1
                    gsDrawFrontCAD = frmFoundation.CAD2
                    gsDrawBackCAD = frmFoundation.CAD3

                    CAD2 = frmFoundation.CAD2
                    CAD3 = frmFoundation.CAD3
                    picStyleFront = frmFoundation.picStylePicFront
                    picStyleBack = frmFoundation.picStylePicBack

                    webSummary = frmFoundation.webSummary
                    webDimensions = frmFoundation.webDimensions

                    gsFormFlag = "frmFoundation"
                    giGarmentType = gtFoundation

                    With frmFoundation
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmActivewear"
                    gActiveCAD = frmActivewear.CAD1
                    gsDrawFrontCAD = frmActivewear.CAD2
                    gsDrawBackCAD = frmActivewear.CAD3

                    CAD2 = frmActivewear.CAD2
                    CAD3 = frmActivewear.CAD3
                    picStyleFront = frmActivewear.picStylePicFront
                    picStyleBack = frmActivewear.picStylePicBack

                    webSummary = frmActivewear.webSummary
                    webDimensions = frmActivewear.webDimensions

                    gsFormFlag = "frmActivewear"
                    giGarmentType = gtActivewear

                    With frmActivewear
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
                    giGarmentType = gtSwimwear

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
                    giGarmentType = gtSkirt
                    With frmSkirts
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                Case "frmAccessories"
                    ' frmAccessories assigns no back picture and no dimensions view. picStyleBack
                    ' and webDimensions keep the previous design form's references.
                    gActiveCAD = frmAccessories.CAD1
                    gsDrawFrontCAD = frmAccessories.CAD2
                    gsDrawBackCAD = frmAccessories.CAD3

                    CAD2 = frmAccessories.CAD2
                    CAD3 = frmAccessories.CAD3
                    picStyleFront = frmAccessories.picStylePicFront

                    webSummary = frmAccessories.webSummary

                    gsFormFlag = "frmAccessories"
                    giGarmentType = gtAccessories
                    With frmAccessories
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

                ' Any unmatched name, such as a misspelled flag or "frmGuideSheet", opens
                ' frmSlopers and sets giGarmentType to eSlopers.
                Case Else
                    ' This form should not show. Shows default form = first Garment Sloper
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
                    giGarmentType = gtSloper

                    With frmSlopers
                        .MdiParent = frmMain
                        .WindowState = FormWindowState.Maximized
                        .Show()
                    End With

            End Select

        Catch ex As Exception
            ' Errors go to GeneralError and are not rethrown, so the caller carries on as if the
            ' form had opened.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the current form without disposing it, so its state survives a later Show. gbHideForm
    ''' becomes True only for the design forms. frmDefaults, frmCollections, frmFullScreen,
    ''' frmReprint and frmStyleName have no Case and stay visible. gsFormFlag is not changed.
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
                ' ShowForm sets this back to False on the next show.
                gbHideForm = True   ' Transition disabled

            Case "frmPants" ' Pants
                frmPants.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmFoundation" ' Foundation
                frmFoundation.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmActivewear" ' Activewear
                frmActivewear.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmSwimwear" ' Swimwear
                frmSwimwear.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmSkirts" ' Skirts
                frmSkirts.Hide()
                gbHideForm = True   ' Transition disabled

            Case "frmAccessories" ' Accessories
                frmAccessories.Hide()
                gbHideForm = True   ' Transition disabled

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the form named by gsPrevFormLoadedFlag. frmReport, frmDefaults, frmCollections and
    ''' other unlisted forms are left alone. The flag is not cleared here.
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

            Case "frmPants" ' Pants
                frmPants.Dispose()

            Case "frmFoundation" ' Foundation
                frmFoundation.Dispose()

            Case "frmActivewear" ' Activewear
                frmActivewear.Dispose()

            Case "frmSwimwear" ' Swimwear
                frmSwimwear.Dispose()

            Case "frmSkirts" ' Skirts
                frmSkirts.Dispose()

            Case "frmAccessories" ' Accessories
                frmAccessories.Dispose()

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the current form, then forces gsFormFlag to "frmWelcome" whatever it held. Code
    ''' that reads gsFormFlag later sees "frmWelcome". For example, KillTempFiles run after this
    ''' always deletes Temp_Front.png and Temp_Back.png. DrawWomen runs first when the previous form
    ''' was frmMeasure.
    ''' </summary>
    Friend Sub UnloadForms()
        ' CAD Form Control Panels Transition from close via MakeVisibleOrInvisible - Transitions need optimized instead.
        ' This procedure has been optimized for speed of opening and closing forms.

        If gsPrevFormLoadedFlag = "frmMeasure" Then DrawWomen()

        ' Properly shut down any Forms that do not unload form as they transit to other forms.
        Select Case gsFormFlag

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

            Case "frmPants" ' Pants
                frmPants.Dispose()

            Case "frmFoundation" ' Foundation
                frmFoundation.Dispose()

            Case "frmActivewear" ' Activewear
                frmActivewear.Dispose()

            Case "frmSwimwear" ' Swimwear
                frmSwimwear.Dispose()

            Case "frmSkirts" ' Skirts
                frmSkirts.Dispose()

            Case "frmAccessories" ' Accessories
                frmAccessories.Dispose()

        End Select

        ' Emergency trap to prevent unloading welcome screen that is needed
        gsFormFlag = "frmWelcome"

    End Sub

    ''' <summary>
    ''' A file is removed only if it exists and FileInUse reports False; missing or busy files are
    ''' skipped without notice. VB's And evaluates both sides, so FileInUse is also called for paths
    ''' that do not exist. All deletions share one Try, so an exception from one Kill skips the
    ''' rest.
    ''' </summary>
    Friend Sub KillTempFiles()
        ' Kill the Temporary files that are not needed when turning off application.

        Dim sFile As String = ""
        Dim sPath As String = ""
        Dim sFullPathName As String = ""

        Try
            ' Kill the Temporary .pat files.
            sPath = gsSystemPath & "\Contents\"

            ' gsSystemPath is joined without a separator check. "C:\App" gives
            ' "C:\App\Contents\Torso.las", and a trailing backslash on gsSystemPath would double
            ' it.
            sFullPathName = sPath & "Torso.las"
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
            ' The HTML reports sit one level deeper, under Contents\HTML.
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "HTML\GuideSheet.htm"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            sFullPathName = sPath & "HTML\Glossary.htm"
            If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)

            ' Delete the temp Material to Cut Images not needed for Print or Guide Sheet
            If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmGuideSheet" Then

                ' Delete the Temp_Front.png - Material to Cut Images
                sFullPathName = gsSystemPath & "\Contents\Images\Temp_Front.png"
                ' The PNGs are kept only while gsFormFlag is "frmPrint" or "frmGuideSheet". After
                ' UnloadForms the flag is "frmWelcome", so they are deleted.
                If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)
                ' Delete the Temp_Back.png - Material to Cut Images
                sFullPathName = gsSystemPath & "\Contents\Images\Temp_Back.png"
                If System.IO.File.Exists(sFullPathName) = True And FileInUse(sFullPathName) = False Then Kill(sFullPathName)
            End If

        Catch ex As Exception
            ' Errors go to GeneralError and are not rethrown, so shutdown continues after a failed
            ' deletion.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
