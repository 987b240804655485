' Switches the application's MDI child screens using the global string flags gsFormFlag and
' gsPrevFormLoadedFlag, and clears temporary output files. OpenPatterns picks a sloper screen from
' udtGlobal.BodyType, sets the flag, calls ShowForm to display it, and then loads that screen's
' controls. ShowForm maximizes the named form inside frmMain. For the print, save and sloper
' screens it also points the shared CAD globals at that form's drawing controls. The hide and
' unload routines read the same flags to hide or dispose the matching form. KillTempFiles removes
' fixed temporary files under the system path's Contents folder.
#Region "Imports"
Imports System.IO
#End Region

Module modStartUp

#Region "Screen Styles"
   ''' <summary>
   ''' Returns True only when the current flag names one of the three sloper screens; any other
   ''' value, including an empty flag, gives False.
   ''' </summary>
   Friend Function GetStyleScreenFlag() As Boolean
      Select Case gsFormFlag
         Case "frmWSlopers", _
              "frmMSlopers", _
              "frmCSlopers"
            Return True
      End Select
      Return False
   End Function

   ''' <summary>
   ''' Runs the same test against the previously loaded screen rather than the current one.
   ''' </summary>
   Friend Function GetPreviousStyleScreenFlag() As Boolean
      Select Case gsPrevFormLoadedFlag
         Case "frmWSlopers", _
              "frmMSlopers", _
              "frmCSlopers"
            Return True
      End Select
      Return False
   End Function
#End Region

#Region "Garment Types"
   Friend Function GetGarmentType(ByVal iGarmentType As Integer) As String
      Return "Fit Garment"
   End Function

   Friend Function GetGarmentTypeForSave(ByVal iGarmentType As Integer) As String
      Return "FitGarments"
   End Function
#End Region

#Region "Form"
   Friend Sub OpenPatterns()
      ' When no garment type is set yet (0) and the open-with-style option is on, the last saved
      ' type is restored before a screen is chosen.
      If giGarmentType = 0 And gbOpenWithStyle Then
         giGarmentType = udtGlobal.LastSavedGarmentType
      End If
      ' BodyType 0, 1 and 2 select the W, M and C sloper screens; any other value shows nothing
      ' and leaves gsFormFlag unchanged. The flag must be set before ShowForm, which dispatches on
      ' it, and the controls are loaded only after the form is shown.
      Select Case udtGlobal.BodyType
         Case 0
            gsFormFlag = "frmWSlopers"
            Call ShowForm()
            Call modShowAllPatterns.LoadWSloperControls()
         Case 1
            gsFormFlag = "frmMSlopers"
            Call ShowForm()
            Call modShowAllPatterns.LoadMSloperControls()
         Case 2
            gsFormFlag = "frmCSlopers"
            Call ShowForm()
            Call modShowAllPatterns.LoadCSloperControls()
      End Select

   End Sub

   ''' <summary>
   ''' Clears gbHideForm first, so a screen hidden by HideForm counts as visible again. An
   ''' unrecognised flag shows nothing. Any exception goes to GeneralError with this method's name
   ''' and is not rethrown.
   ''' </summary>
   Friend Sub ShowForm()
      Try
         gbHideForm = False
         Select Case gsFormFlag
            Case "frmWelcome"
               frmWelcome.MdiParent = frmMain
               frmWelcome.WindowState = FormWindowState.Maximized
               frmWelcome.Show()

            Case "frmMeasure"
               frmMeasure.MdiParent = frmMain
               frmMeasure.WindowState = FormWindowState.Maximized
               frmMeasure.Show()

            Case "frmCatalog"
               frmCatalog.MdiParent = frmMain
               frmCatalog.WindowState = FormWindowState.Maximized
               frmCatalog.Show()

            Case "frmReport"
               frmReport.MdiParent = frmMain
               frmReport.WindowState = FormWindowState.Maximized
               frmReport.Show()

            Case "frmPrint"
               ' Repoints the shared CAD references at this form's controls, so drawing code that
               ' uses gActiveCAD, gsDrawFrontCAD and gsDrawBackCAD targets it. The print and save
               ' screens use CADAll where the sloper screens use CAD1.
               gActiveCAD = frmPrint.CADAll
               gsDrawFrontCAD = frmPrint.CAD2
               gsDrawBackCAD = frmPrint.CAD3
               frmPrint.MdiParent = frmMain
               frmPrint.WindowState = FormWindowState.Maximized
               frmPrint.Show()

            Case "frmSave"
               gActiveCAD = frmSave.CADAll
               gsDrawFrontCAD = frmSave.CAD2
               gsDrawBackCAD = frmSave.CAD3
               frmSave.MdiParent = frmMain
               frmSave.WindowState = FormWindowState.Maximized
               frmSave.Show()

            Case "frmDefaults"
               frmDefaults.MdiParent = frmMain
               frmDefaults.WindowState = FormWindowState.Maximized
               frmDefaults.Show()

            Case "frmFullScreen"
               frmFullScreen.MdiParent = frmMain
               frmFullScreen.WindowState = FormWindowState.Maximized
               frmFullScreen.Show()

            Case "frmReprint"
               frmReprint.MdiParent = frmMain
               frmReprint.WindowState = FormWindowState.Maximized
               frmReprint.Show()

            Case "frmWSlopers"
               gActiveCAD = frmWSlopers.CAD1
               gsDrawFrontCAD = frmWSlopers.CAD2
               gsDrawBackCAD = frmWSlopers.CAD3
               gsFormFlag = "frmWSlopers"
               ' Each sloper screen sets giGarmentType to 1, which replaces any value that
               ' OpenPatterns restored.
               giGarmentType = 1
               frmWSlopers.MdiParent = frmMain
               frmWSlopers.WindowState = FormWindowState.Maximized
               frmWSlopers.Show()

            Case "frmMSlopers"
               gActiveCAD = frmMSlopers.CAD1
               gsDrawFrontCAD = frmMSlopers.CAD2
               gsDrawBackCAD = frmMSlopers.CAD3
               gsFormFlag = "frmMSlopers"
               giGarmentType = 1
               frmMSlopers.MdiParent = frmMain
               frmMSlopers.WindowState = FormWindowState.Maximized
               frmMSlopers.Show()

            Case "frmCSlopers"
               gActiveCAD = frmCSlopers.CAD1
               gsDrawFrontCAD = frmCSlopers.CAD2
               gsDrawBackCAD = frmCSlopers.CAD3
               gsFormFlag = "frmCSlopers"
               giGarmentType = 1
               frmCSlopers.MdiParent = frmMain
               frmCSlopers.WindowState = FormWindowState.Maximized
               frmCSlopers.Show()
         End Select

      Catch ex As Exception
         Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(sProcName, ex)
      End Try

   End Sub
   ''' <summary>
   ''' Only hiding a sloper screen sets gbHideForm; hiding Measure or Print leaves it as it was, and
   ''' any other flag does nothing.
   ''' </summary>
   Friend Sub HideForm()
      Select Case gsFormFlag

         Case "frmMeasure"
            frmMeasure.Hide()
         Case "frmPrint"
            frmPrint.Hide()
         Case "frmWSlopers"
            frmWSlopers.Hide()
            gbHideForm = True
         Case "frmMSlopers"
            frmMSlopers.Hide()
            gbHideForm = True
         Case "frmCSlopers"
            frmCSlopers.Hide()
            gbHideForm = True

      End Select
   End Sub

   ''' <summary>
   ''' Disposes the screen named by the previous-screen flag; unlike UnloadPrevFormLoaded, it does
   ''' not handle frmWelcome.
   ''' </summary>
   Friend Sub UnloadForm()

      Select Case gsPrevFormLoadedFlag

         Case "frmMeasure"
            frmMeasure.Dispose()
         Case "frmPrint"
            frmPrint.Dispose()
         Case "frmWSlopers"
            frmWSlopers.Dispose()
         Case "frmMSlopers"
            frmMSlopers.Dispose()
         Case "frmCSlopers"
            frmCSlopers.Dispose()

      End Select
   End Sub
   Friend Sub UnloadForms()
      ' When the previous screen was the measurement screen, DrawWomen runs before the current
      ' screen is disposed.
      If gsPrevFormLoadedFlag = "frmMeasure" Then
         DrawWomen()
      End If
      Select Case gsFormFlag
         Case "frmMeasure"
            frmMeasure.Dispose()
         Case "frmPrint"
            frmPrint.Dispose()
         Case "frmWSlopers"
            frmWSlopers.Dispose()
         Case "frmMSlopers"
            frmMSlopers.Dispose()
         Case "frmCSlopers"
            frmCSlopers.Dispose()

      End Select
      ' With the flag empty, ShowForm, HideForm and GetStyleScreenFlag treat no screen as current
      ' until a new flag is assigned.
      gsFormFlag = ""
   End Sub

   Friend Sub UnloadPrevFormLoaded()
      Select Case gsPrevFormLoadedFlag
         Case "frmWelcome"
            frmWelcome.Dispose()
         Case "frmMeasure"
            frmMeasure.Dispose()
         Case "frmPrint"
            frmPrint.Dispose()
         Case "frmWSlopers"
            frmWSlopers.Dispose()
         Case "frmMSlopers"
            frmMSlopers.Dispose()
         Case "frmCSlopers"
            frmCSlopers.Dispose()
      End Select
   End Sub

#End Region
#Region "Data folder"
   ''' <summary>
   ''' Each file is deleted only if it exists, so missing files are skipped quietly. The first
   ''' failed deletion stops the rest and is passed to GeneralError. Paths are built by appending to
   ''' gsSystemPath, so for a system path "App" the summary file is "App\Contents\HTML\Summary.htm".
   ''' </summary>
   Friend Sub KillTempFiles()
      Dim sPath As String = ""
      Dim sFileName As String = ""
      Try
         sPath = gsSystemPath & "\Contents\"
         sFileName = sPath & "patterns.pat"
         If File.Exists(sFileName) Then
            Kill(sFileName)
         End If
         sFileName = sPath & "HTML\Summary.htm"
         If File.Exists(sFileName) Then
            Kill(sFileName)
         End If
         sFileName = sPath & "HTML\Temp_Front.png"
         If File.Exists(sFileName) Then
            Kill(sFileName)
         End If
         sFileName = sPath & "HTML\Temp_Back.png"
         If File.Exists(sFileName) Then
            Kill(sFileName)
         End If

      Catch ex As Exception
         Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         GeneralError(sProcName, ex)
      End Try
   End Sub

#End Region
End Module
