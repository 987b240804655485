Imports System.Reflection

Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle

            ' The pattern pieces are drafted into CADPattern, the style sketch into CADFront and
            ' CADBack.
            gActiveCAD = CADPattern
            gsDrawFrontCAD = CADFront
            gsDrawBackCAD = CADBack
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the factory fit defaults (and any saved for the chart) into the shell settings.
    ''' </summary>
    Private Sub btnFitDefaults_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitDefaults.ItemClick
        Try
            LoadFactoryFitDefaultsSettings()
            LoadShellDefaultSettings()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the bodice front and back edges for the chosen neckline and closures from the
    ''' measurements: the neck and shoulder points first, then the centre front and centre back.
    ''' </summary>
    Private Sub btnDraft_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDraft.ItemClick
        Dim BustAdj As Double = 0
        Dim FExtension As Double = 0
        Dim BExtension As Double = 0
        Dim HemAllowance As Double = 0
        Try
            gActiveCAD.ClearDrawing()

            CalcNeckline()
            BustCupAdjustment(BustAdj)
            CalcNeckShoulderPoints(BustAdj)
            GetExtensions(FExtension, BExtension)
            GetHemAllowance(HemAllowance)

            DrawCenterFront(0, BustAdj, udtSetting.FinLength, FExtension, HemAllowance, lyUFront, colUFront)
            DrawCenterBack(udtSetting.FinLength, HemAllowance, BExtension, lyUBack, colUBack)

            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the style sketch: the neckline extension and hemline treatment symbols on the front
    ''' view, the peplum darts, hemline treatment and train symbols on the back view.
    ''' </summary>
    Private Sub btnSketch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSketch.ItemClick
        Dim iLength As Integer = 0
        Try
            gsDrawFrontCAD.ClearDrawing()
            gsDrawBackCAD.ClearDrawing()

            PMBGetNecklineExtensionDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatment()

            If udtStyleText.UStyle = "Peplum" Then PMBGetPeplumBackDartsDrawing()
            If udtStyle.HemlineTreatment > 0 Then PMBGetHemlineTreatmentBackDrawing()
            If udtStyle.TrainStyle > 0 Then PMBGetSkirtTrainBackDrawing(iLength)

            gsDrawFrontCAD.ZoomAllTool()
            gsDrawBackCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

End Class
