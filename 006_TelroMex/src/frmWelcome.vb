' The welcome form is the hub screen that hands control to the program's other screens. On load it
' writes its own name into shared global flags and applies the skin; a resize handler keeps its
' main panel centred. Most navigation buttons follow one pattern: copy `gsFormFlag` into
' `gsPrevFormLoadedFlag`, call `UnloadPrevFormLoaded`, put the target form's name in `gsFormFlag`,
' then call `ShowForm`. The fit-garment buttons open the sloper screen directly only when the
' stored body type matches and a chart name is loaded, and otherwise route through the measurement
' screen first. Exit saves settings, deletes temp files and ends the process.
Imports System.Drawing.Text
Imports System.Reflection

Public Class frmWelcome
    ''' <summary>
    ''' Set for the duration of Load and reset in its Finally block, so it is False again even when
    ''' loading throws.
    ''' </summary>
    Private bIsloading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsloading = True
            ' Both flags get this form's Name; the navigation buttons later copy `gsFormFlag` into
            ' `gsPrevFormLoadedFlag` before replacing it.
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gbHideForm = False

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        Finally
            ' Finally runs whether or not the skin step threw, so `gbLoadStyle` always ends False
            ' after Load.
            gbLoadStyle = False
            bIsloading = False
        End Try

    End Sub

#Region "Window Resize Events (Center window and resize images)"

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CenterMainPanel()
    End Sub


    Private Sub CenterMainPanel()
        Dim iLeft As Integer = 0
        Dim iTop As Integer = 0

        'Center main panel
        iLeft = Me.Width - Me.panelMain.Width
        ' Example: a 1000×700 form and a 600×400 panel give 400 and 300, halved to 200 and 150. A
        ' panel larger than the form gives negative offsets.
        iTop = Me.Height - Me.panelMain.Height

        ' `CInt` rounds halves to even, so an odd difference of 301 gives 150.
        iLeft = CInt(iLeft / 2)
        iTop = CInt(iTop / 2)

        Me.panelMain.Location = New Point(iLeft, iTop)

    End Sub
#End Region

#Region "Button Click Events"

    Private Sub btnStyleCatalog_Click(sender As Object, e As EventArgs)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        giTempGarmentType = giGarmentType

        gsPrevFormLoadedFlag = gsFormFlag

        ' load women garments to garment catalog
        DrawWomen()

        'Hide Form
        UnloadPrevFormLoaded()
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        gsFormFlag = "frmCatalog"
        ShowForm()

    End Sub

    Private Sub btnMeasurements_Click(sender As Object, e As EventArgs) Handles btnMeasurements.Click
        ' The current name must be captured before `gsFormFlag` is overwritten below, or the
        ' previous-form flag would hold the target.
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()
        gsFormFlag = "frmMeasure"
        ShowForm()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()
        ' Clears any report name left from an earlier visit before `ShowForm` runs.
        gsReportName = ""
        gsFormFlag = "frmReport"
        ShowForm()
    End Sub

    Private Sub btnCatalog_Click(sender As Object, e As EventArgs) Handles btnCatalog.Click
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()
        gsFormFlag = "frmCatalog"
        ShowForm()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            ' Opens Windows Explorer on `gsSystemPath`; a failure is logged without a dialog and
            ' the form stays open.
            Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ProcName, ex)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If gbShowHelp = True Then
                frmHelp.Close()
            End If

            ' If any of these three calls throws, the later ones are skipped, but the Finally
            ' block still ends the application.
            UpdateSettings()
            UpdateConfigSettings()
            KillTempFiles()

        Catch ex As Exception
            Dim ProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ProcName, ex)
        Finally
            'Exit (bypass query unload) application'
            End
        End Try
    End Sub

    Private Sub btnWFitGarments_Click(sender As Object, e As EventArgs) Handles btnWFitGarments.Click
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()

        ' Body type 0 with a non-empty chart name opens the sloper form, drawing before
        ' `ShowForm`. Otherwise the body type is forced to 0 and the measurement form is shown
        ' before drawing, with the previous-form flag preset to the sloper form instead of this
        ' one.
        If udtGlobal.BodyType = 0 And udtMeas.ChartName <> "" Then
            gsFormFlag = "frmWSlopers"
            DrawWomen()
            ShowForm()
        Else
            ' The charts screen lists, makes and opens this body type's charts, and its Done
            ' drafts this body type's slopers on the chart it holds.
            udtGlobal.BodyType = 0
            gsPrevFormLoadedFlag = "frmWSlopers"
            gsFormFlag = "frmMeasure"
            ShowForm()
            DrawWomen()
        End If
    End Sub

    Private Sub btnMFitGarments_Click(sender As Object, e As EventArgs) Handles btnMFitGarments.Click
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()

        ' Same pattern as the women's button, with body type 1 and the men's forms and drawing.
        If udtGlobal.BodyType = 1 And udtMeas.ChartName <> "" Then
            gsFormFlag = "frmMSlopers"
            DrawMen()
            ShowForm()
        Else
            ' The charts screen lists, makes and opens this body type's charts, and its Done
            ' drafts this body type's slopers on the chart it holds.
            udtGlobal.BodyType = 1
            gsPrevFormLoadedFlag = "frmMSlopers"
            gsFormFlag = "frmMeasure"
            ShowForm()
            DrawMen()
        End If

    End Sub

    Private Sub btnCFitGarments_Click(sender As Object, e As EventArgs) Handles btnCFitGarments.Click
        gsPrevFormLoadedFlag = gsFormFlag
        'Hide Form
        UnloadPrevFormLoaded()

        ' Same pattern again, with body type 2 and the child forms and drawing.
        If udtGlobal.BodyType = 2 And udtMeas.ChartName <> "" Then
            gsFormFlag = "frmCSlopers"
            DrawChild()
            ShowForm()
        Else
            ' The charts screen lists, makes and opens this body type's charts, and its Done
            ' drafts this body type's slopers on the chart it holds.
            udtGlobal.BodyType = 2
            gsPrevFormLoadedFlag = "frmCSlopers"
            gsFormFlag = "frmMeasure"
            ShowForm()
            DrawChild()
        End If
    End Sub

#End Region

End Class
