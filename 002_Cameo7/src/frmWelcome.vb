' Serves as the home screen that sends the user to the rest of the program. Some buttons open
' in-process forms by setting the shared gsFormFlag and calling ShowForm. Others start a separate
' executable from gsSystemPath and then end this process. Before each launch, CheckIfRunning is
' consulted so a second copy of the same executable is not started; a message box is shown
' instead. Each path that leaves the program first closes the help form when gbShowHelp is set and
' calls UpdateGlobalSettings, then reaches End. Layout work is limited to keeping panelMain
' centred when the form is resized.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class frmWelcome

#Region "Global Variables"
    ''' <summary>
    ''' True only while the Load handler runs; the Finally block resets it even when skin setup
    ''' throws.
    ''' </summary>
    Dim bIsloading As Boolean = False
    ''' <summary>
    ''' Shared text buffer for the messages the launch handlers pass to CustomBox.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
#End Region

#Region "Startup Functions"
    ''' <summary>
    ''' Records this form's Name in both the current-form and help-context globals, then applies the
    ''' skin named in udtGlobal. Any exception goes to GeneralError, tagged with this method's name,
    ''' which is found by reflection.
    ''' </summary>
    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsloading = True

            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Catch ex As Exception
            Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sModule, ex)
        Finally
            bIsloading = False
        End Try
    End Sub

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        CenterMainPanel()
    End Sub

    ''' <summary>
    ''' Centres panelMain using the form's outer Width and Height. For example, a form 1000 wide
    ''' with a 600-wide panel gives ix = 400 / 2 = 200. CInt rounds halves to the nearest even
    ''' number, so a gap of 401 gives 200.5, which rounds to 200. A panel larger than the form
    ''' yields a negative offset, placing it partly past the left or top edge.
    ''' </summary>
    Private Sub CenterMainPanel()
        Dim ix As Integer = 0
        Dim iy As Integer = 0

        ix = Me.Width - panelMain.Width
        iy = Me.Height - panelMain.Height

        ix = CInt(ix / 2)
        iy = CInt(iy / 2)

        panelMain.Location = New Point(ix, iy)
    End Sub

    ''' <summary>
    ''' ShowForm takes no argument, so the target form is passed through gsFormFlag, which must be
    ''' set before the call. This button and the clients button leave the home screen alive behind
    ''' the new form. The report, activation and sheet buttons dispose it first.
    ''' </summary>
    Private Sub btnMeasurements_Click(sender As Object, e As EventArgs) Handles btnMeasurements.Click
        gsFormFlag = "frmMeasure"
        ShowForm()
    End Sub

    ''' <summary>
    ''' Disposes the home screen before setting gsFormFlag and calling ShowForm, so frmModules opens
    ''' with this form already gone.
    ''' </summary>
    Private Sub btnActivation_Click(sender As Object, e As EventArgs) Handles btnActivation.Click
        Me.Dispose()
        gsFormFlag = "frmModules"
        ShowForm()
    End Sub

    Private Sub btnClients_Click(sender As Object, e As EventArgs) Handles btnClients.Click
        gsFormFlag = "frmClients"
        ShowForm()
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        gsFormFlag = "frmSettings"
        ' The settings screen opens as an MDI child of frmMain when no admin password is set;
        ' otherwise frmPassword asks for it first and opens gsFormFlag on success. The home screen
        ' is disposed in either case.
        Select Case udtGlobal.AdminPassword
            Case ""
                frmSettings.MdiParent = frmMain
                frmSettings.Show()
            Case Else
                frmPassword.MdiParent = frmMain
                frmPassword.Show()
        End Select

        Me.Dispose()
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        Me.Dispose()
        gsFormFlag = "frmReport"
        ShowForm()
    End Sub
#End Region

#Region "Women's Library Functions"
    ''' <summary>
    ''' Starts ElriRio.exe from gsSystemPath and then ends this program. If CheckIfRunning reports
    ''' it already running, a message box appears and nothing else happens. If the file is missing,
    ''' the click does nothing and this program keeps running.
    ''' </summary>
    Private Sub btnFENTEVEX_Click(sender As Object, e As EventArgs) Handles btnFENTEVEX.Click
        If CheckIfRunning("ElriRio.exe") Then
            sMsg = "The Cameo Women's Knits Library v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\ElriRio.exe") Then
            ' If Process.Start throws, closing help and UpdateGlobalSettings are skipped and the
            ' error goes to GeneralErrorNoDialog. The End in Finally still stops this process
            ' whether or not the launch succeeded.
            Try
                Process.Start(gsSystemPath & "\ElriRio.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same check, launch and exit sequence as btnFENTEVEX_Click, for CalvaNia.exe.
    ''' </summary>
    Private Sub btnVELROVEX_Click(sender As Object, e As EventArgs) Handles btnVELROVEX.Click
        If CheckIfRunning("CalvaNia.exe") Then
            sMsg = "The Cameo Women's Daywear Library v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CalvaNia.exe") Then
            Try
                Process.Start(gsSystemPath & "\CalvaNia.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same check, launch and exit sequence as btnFENTEVEX_Click, for CameoCYVERA7.exe.
    ''' </summary>
    Private Sub btnCYVERA_Click(sender As Object, e As EventArgs) Handles btnCYVERA.Click
        If CheckIfRunning("CameoCYVERA7.exe") Then
            sMsg = "The Cameo Men's Library v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CameoCYVERA7.exe") Then
            Try
                Process.Start(gsSystemPath & "\CameoCYVERA7.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same check, launch and exit sequence as btnFENTEVEX_Click, for CyriLia.exe.
    ''' </summary>
    Private Sub btnBLB_Click(sender As Object, e As EventArgs) Handles btnBLB.Click
        If CheckIfRunning("CyriLia.exe") Then
            sMsg = "The Cameo Women's Bodywear v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CyriLia.exe") Then
            Try
                Process.Start(gsSystemPath & "\CyriLia.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same check, launch and exit sequence as btnFENTEVEX_Click, for AltaTia.exe.
    ''' </summary>
    Private Sub btnVELSANIA_Click(sender As Object, e As EventArgs) Handles btnVELSANIA.Click
        If CheckIfRunning("AltaTia.exe") Then
            sMsg = "The Cameo Children's Library v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\AltaTia.exe") Then
            Try
                Process.Start(gsSystemPath & "\AltaTia.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub
#End Region

#Region "Templates Functions"
    ''' <summary>
    ''' Shows the default frmHelp instance; the exit and launch handlers close it only when
    ''' gbShowHelp is set.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Opens Explorer at gsSystemPath, the folder the launch handlers take their executables from.
    ''' A failure goes to GeneralErrorNoDialog, and the program keeps running.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sModule, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the program the same way the launch handlers do: close help if shown, save settings,
    ''' then End. Because End sits in Finally, the process stops even if UpdateGlobalSettings
    ''' throws.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If gbShowHelp Then frmHelp.Close()
            UpdateGlobalSettings()
        Catch ex As Exception
            Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sModule, ex)
        Finally
            End
        End Try
    End Sub
#End Region

#Region "Garment Management Functions"
    ''' <summary>
    ''' Each of the four sheet buttons disposes the home screen, then opens its form through
    ''' gsFormFlag and ShowForm.
    ''' </summary>
    Private Sub btnStyleSheets_Click(sender As Object, e As EventArgs) Handles btnStyleSheets.Click
        Me.Dispose()
        gsFormFlag = "frmStyles"
        ShowForm()
    End Sub

    Private Sub btnPatternSheets_Click(sender As Object, e As EventArgs) Handles btnPatternSheets.Click
        Me.Dispose()
        gsFormFlag = "frmPatterns"
        ShowForm()
    End Sub

    Private Sub btnMaterialSheets_Click(sender As Object, e As EventArgs) Handles btnMaterialSheets.Click
        Me.Dispose()
        gsFormFlag = "frmMaterials"
        ShowForm()
    End Sub

    Private Sub btnSpecSheets_Click(sender As Object, e As EventArgs) Handles btnSpecSheets.Click
        Me.Dispose()
        gsFormFlag = "frmSpecs"
        ShowForm()
    End Sub

    ''' <summary>
    ''' Wired to btnLineForLine through its Handles clause, whatever its method name says. Otherwise
    ''' it follows the launch-then-exit sequence of btnFENTEVEX_Click for RenroRen.exe.
    ''' </summary>
    Private Sub btnBRITELOR_Click(sender As Object, e As EventArgs) Handles btnLineForLine.Click
        If CheckIfRunning("RenroRen.exe") Then
            sMsg = "Cameo Line for Line v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\RenroRen.exe") Then
            Try
                Process.Start(gsSystemPath & "\RenroRen.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

#End Region

#Region "Pattern / Garment Library Functions"
    ''' <summary>
    ''' Each handler in this region repeats the launch-then-exit sequence of btnFENTEVEX_Click with
    ''' its own executable name and message; this one uses TelroMex.exe.
    ''' </summary>
    Private Sub btnFitGarments_Click(sender As Object, e As EventArgs) Handles btnFitGarments.Click
        If CheckIfRunning("TelroMex.exe") Then
            sMsg = "Cameo Fit Garments v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\TelroMex.exe") Then
            Try
                Process.Start(gsSystemPath & "\TelroMex.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Launch-then-exit sequence for CameoLYT7.exe; a missing file leaves this program open.
    ''' </summary>
    Private Sub btnMLY_Click(sender As Object, e As EventArgs) Handles btnMLY.Click
        If CheckIfRunning("CameoLYT7.exe") Then
            sMsg = "Cameo Marker Layout v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CameoLYT7.exe") Then
            Try
                Process.Start(gsSystemPath & "\CameoLYT7.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Launch-then-exit sequence for TorreVan.exe; an already running copy only shows a message.
    ''' </summary>
    Private Sub btnMTF_Click(sender As Object, e As EventArgs) Handles btnMTF.Click
        If CheckIfRunning("TorreVan.exe") Then
            sMsg = "Cameo Made to Fit v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\TorreVan.exe") Then
            Try
                Process.Start(gsSystemPath & "\TorreVan.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Launch-then-exit sequence for CameoGRD7.exe.
    ''' </summary>
    Private Sub btnGRD_Click(sender As Object, e As EventArgs) Handles btnGRD.Click
        If CheckIfRunning("CameoGRD7.exe") Then
            sMsg = "Cameo Grading v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CameoGRD7.exe") Then
            Try
                Process.Start(gsSystemPath & "\CameoGRD7.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Launch-then-exit sequence for CameoPDS7.exe; settings are saved only when Process.Start
    ''' succeeds.
    ''' </summary>
    Private Sub btnPDS_Click(sender As Object, e As EventArgs) Handles btnPDS.Click
        If CheckIfRunning("CameoPDS7.exe") Then
            sMsg = "Cameo Pattern Design v7  is already running."
            CustomBox(sMsg, 1)
            Exit Sub
        End If

        If File.Exists(gsSystemPath & "\CameoPDS7.exe") Then
            Try
                Process.Start(gsSystemPath & "\CameoPDS7.exe")
                If gbShowHelp Then frmHelp.Close()
                UpdateGlobalSettings()
            Catch ex As Exception
                Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name

                GeneralErrorNoDialog(sModule, ex)
            Finally
                End
            End Try
        End If
    End Sub

#End Region

#Region "State Functions"
    ''' <summary>
    ''' Clears gbReleaseMode. When release mode is on, the typed entry is converted with CInt and
    ''' must equal the fixed value 1961, or the handler returns with the flag still set. When
    ''' release mode is already off, it simply sets the flag to False again.
    ''' </summary>
    Private Sub lblReleaseMode_Click(sender As Object, e As EventArgs)
        Dim sResponse As String = Nothing
        Dim bIsSecure As Boolean = False
        Dim sAdminPassword As String = ""
        Dim iValue As Integer = 0

        If gbReleaseMode Then
            iValue = CInt(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle))
            If iValue <> 1961 Then
                Exit Sub
            End If
        End If

        gbReleaseMode = False
        Exit Sub
    End Sub
#End Region

End Class
