' Main window of the program. At load it restores the saved skin, title, window state, size and
' location, fitting the size to a small display, and hides the Defaults item. On closing it closes
' Help, saves settings and removes temp files, while a timer backs up files in retail mode. The
' Admin item reveals hidden buttons and saves the open drawings as pattern files, and the Seams
' item toggles the seam allowance for all pieces and redraws.
Imports System.Reflection
Imports DevExpress.XtraBars

Public Class frmMain

    Private bIsLoading As Boolean = True
    Private bEditValueChanged As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sFileName As String = ""
    Private bReturnVal As Boolean = False
    Private sMsg1 As String = ""
    Private sText As String = ""


    ''' <summary>
    ''' Help is closed first, then settings and config are written before temp files are removed;
    ''' any error goes to GeneralErrorNoDialog.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            If gbShowHelp = True Then
                frmHelp.Close()
            End If

            Call UpdateSettings()
            Call UpdateConfigSettings()
            Call KillTempFiles()

        Catch ex As Exception
            Call GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally

        End Try

    End Sub


    ''' <summary>
    ''' Each tick backs up files only while gbRetailMode is set; otherwise the tick does nothing.
    ''' </summary>
    Private Sub TimerSave_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSave.Tick
        If gbRetailMode Then Call AutoBackupFiles()
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            WindowState = udtGlobal.WindowState
            Me.Text = udtGlobal.ProgramTitle

            ' Saved size and location apply only in Normal state. A display under 1200 wide, say
            ' 1024, gives a width of 924; one under 825 high, say 768, gives a height of 668.
            If udtGlobal.WindowState = FormWindowState.Normal Then
                Size = udtGlobal.formMainSize
                Location = udtGlobal.formMainPt

                If udtDisplay.Width < 1200 Then
                    Width = udtDisplay.Width - 100
                End If

                If udtDisplay.Height < 825 Then
                    Height = udtDisplay.Height - 100
                End If
            End If

            ' Defaults stays hidden until the Admin item shows it.
            sbDefaults.Visibility = BarItemVisibility.Never

            bIsLoading = False

        Catch ex As Exception
            Call GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub mdiMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            If gbShowHelp = True Then
                frmHelp.Close()
            End If
        End If

    End Sub

    Private Sub sbAdmin_ItemClick(sender As Object, e As ItemClickEventArgs) Handles sbAdmin.ItemClick

        Dim bReturn As Boolean = False
        Dim sFileName As String = ""
        Dim sGarment As String = ""
        Dim iResponse As Integer = 0
        Dim iSeam As Integer = 0

        Try

            If gbReleaseMode = True Then

                ' CInt throws on empty or non-numeric input; the Catch below then ends the method
                ' with nothing unlocked.
                iResponse = CInt(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle))

                If iResponse <> 1961 Then
                    Exit Sub
                End If
            End If

            ' Once past the check, release mode is switched off, so later Admin clicks skip the
            ' prompt.
            gbReleaseMode = False

            gbSaveClickedFlag = True

            btnSeams.Visibility = BarItemVisibility.Always
            sbDefaults.Visibility = BarItemVisibility.Always

            sGarment = GetGarmentType(giGarmentType)

            ' With the measurement screen showing, only its hidden buttons are revealed; otherwise
            ' each open drawing is saved as a pattern file.
            If frmMeasure.Visible = True Then
                frmMeasure.btnInCM.Visible = True
                frmMeasure.btnCmIn.Visible = True
                frmMeasure.btnUnits.Visible = True
                frmMeasure.btnDB.Visible = True
                frmMeasure.btnSave1.Visible = True
                frmMeasure.btnSave2.Visible = True
                frmMeasure.btnSave3.Visible = True
            Else
                If gActiveCAD IsNot Nothing Then
                    gActiveCAD.SetPreviewMode(False)
                    sFileName = gsSystemPath & "\Contents\Pattern_" & sGarment & ".pat"
                    bReturn = gActiveCAD.SaveLAS(sFileName)
                End If

                If CAD2 IsNot Nothing Then
                    CAD2.SetPreviewMode(False)
                    ' iSeam is still 0 here, so the front and back files are named like
                    ' Front_<garment>_0.pat.
                    sFileName = gsSystemPath & "\Contents\Front_" & sGarment & "_" & iSeam & ".pat"
                    bReturn = CAD2.SaveLAS(sFileName)
                End If

                If CAD3 IsNot Nothing Then
                    CAD3.SetPreviewMode(False)
                    sFileName = gsSystemPath & "\Contents\Back_" & sGarment & "_" & iSeam & ".pat"
                    bReturn = CAD3.SaveLAS(sFileName)
                End If
            End If

            iSeam = iSeam + 1

        Catch ex As Exception
            Call GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally

        End Try

    End Sub

    Private Sub btnSeams_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnSeams.ItemClick

        ' Any positive seam allowance becomes 0, and zero or less becomes 0.5; UpdateStyle then
        ' redrafts before the redraw.
        If udtSetting.SeamAll > 0 Then
            udtSetting.SeamAll = 0
        Else
            udtSetting.SeamAll = 0.5
        End If

        Call UpdateStyle()

        ' gActiveCAD is used without a Nothing check, so a drawing must be active.
        gActiveCAD.RedrawTool()


    End Sub

    Private Sub sbSpacer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles sbSpacer.ItemClick

        gActiveCAD.SetConstructionPoint(True)

    End Sub

End Class
