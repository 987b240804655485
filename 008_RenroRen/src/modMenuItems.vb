' Connects the editor form to shared module-level references, routes the garment toolbar buttons
' to form changes, and assigns the editor buttons' tooltip hints. LoadEditorControlArrays has to
' run before other code uses lblCmd, the three bar items, ricboStyle or gActiveCAD, because they
' stay Nothing until then. GarmentToolbars switches screens through the global form-name flags: it
' records the current name in gsPrevFormLoadedFlag, unloads or hides the current form, stores the
' new name in gsFormFlag and passes it to ShowForm. Errors during these switches go to
' GeneralError instead of being raised.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Module modMenuItems
    ''' <summary>
    ''' These are module-level rather than local, so they keep the last message and CustomBox result
    ''' between calls.
    ''' </summary>
    Private iResponse As Integer = 0
    Private sMsg As String = ""

    Friend lblCmd As Label
    Friend sbcboWidth As BarEditItem
    Friend sbcboStyle As BarEditItem
    Friend sbColorEdit As BarEditItem
    Friend ricboStyle As RepositoryItemComboBox

    Friend Sub LoadEditorControlArrays()

        ' After this, any code that acts on gActiveCAD works on the editor's CAD1 control.
        gActiveCAD = frmEditor.CAD1

        lblCmd = frmEditor.lblCmd
        sbcboWidth = frmEditor.sbcboWidth
        sbcboStyle = frmEditor.sbcboStyle
        sbColorEdit = frmEditor.sbColorEdit

        ricboStyle = frmEditor.ricboStyle

    End Sub

    ''' <summary>
    ''' Acts on the toolbar item's name; a name that is not listed below does nothing.
    ''' </summary>
    Friend Sub GarmentToolbars(ByVal sButton As String)

        Select Case sButton
            Case "tbHome"
                Try
                    ' The current name is copied first because gsFormFlag is overwritten two lines
                    ' later; when UnloadPrevFormLoaded runs, both flags still name the current
                    ' form.
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmWelcome"
                    ShowForm(gsFormFlag)
                Catch ex As Exception
                    ' GetCurrentMethod.Name evaluates to "GarmentToolbars" here, so the error
                    ' report names this method, not the toolbar button.
                    Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                    Call GeneralError(sMethod, ex)
                End Try

            Case "tbSave"
                ' The evaluation check runs before the Try, so in non-retail mode the current form
                ' stays loaded and gsFormFlag is unchanged.
                If gbRetailMode = False Then
                    sMsg = "This program is running in evaluation mode.  Saving files has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    ' Leaves the main form with the default cursor, because the method exits here
                    ' without switching forms.
                    frmMain.Cursor = Cursors.Default
                    Exit Sub
                End If
                Try
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmSave"
                    ShowForm(gsFormFlag)
                Catch ex As Exception
                    Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                    Call GeneralError(sMethod, ex)
                End Try
            Case "tbPrint"
                Try
                    ' Lets pending window messages be processed before the current form is hidden.
                    Application.DoEvents()
                    ' Unlike Home and Save, this path hides the current form instead of unloading
                    ' it, and records gsPrevFormLoadedFlag only after hiding.
                    HideForm()
                    gsPrevFormLoadedFlag = gsFormFlag
                    ' All three style-mode flags are set explicitly here, leaving only the print
                    ' flag True.
                    gbPrintStyle = True
                    gbSaveStyle = False
                    gbOpenStyle = False
                    gsFormFlag = "frmPrint"
                    ShowForm(gsFormFlag)
                Catch ex As Exception
                    Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                    Call GeneralError(sMethod, ex)
                End Try
            Case "tbHelp"
                ' The help form is shown without a Try block and without changing gsFormFlag, so
                ' the current form stays as it is.
                frmHelp.Show()
        End Select

    End Sub

    ''' <summary>
    ''' Each assignment replaces a button's hint with a resource string, so repeated calls leave the
    ''' same text.
    ''' </summary>
    Friend Sub SetEditorMenuState()

        frmEditor.btnNew.Hint = My.Resources.str11000
        frmEditor.btnOpen.Hint = My.Resources.str11001
        frmEditor.btnMerge.Hint = My.Resources.str11002
        frmEditor.btnSave.Hint = My.Resources.str11005
        frmEditor.btnSaveAs.Hint = My.Resources.str11006
        frmEditor.btnPrint.Hint = My.Resources.str11007
        frmEditor.btnExit.Hint = My.Resources.str11008
        frmEditor.btnUndo.Hint = My.Resources.str11070
        frmEditor.btnSelectAll.Hint = My.Resources.str11072
        frmEditor.btnColorSelect.Hint = My.Resources.str11120
        frmEditor.btnSelectAdjoining.Hint = My.Resources.str11137
        frmEditor.btnSelectCrossing.Hint = My.Resources.str11138
        frmEditor.btnReverseSelect.Hint = My.Resources.str11097
        frmEditor.btnSelectionFilter.Hint = My.Resources.str1113
        frmEditor.btnObjectFilter.Hint = My.Resources.str11139
        frmEditor.btnUnits.Hint = My.Resources.str11141
        frmEditor.btnLine.Hint = My.Resources.str11009
        frmEditor.btnArc.Hint = My.Resources.str11010
        frmEditor.btnCircle.Hint = My.Resources.str11011
        frmEditor.btnRectangle.Hint = My.Resources.str11012
        frmEditor.btnText.Hint = My.Resources.str11015
        frmEditor.btnContinuousCurve.Hint = My.Resources.str11130
        frmEditor.btnCurve.Hint = My.Resources.str11131
        frmEditor.btnPoint.Hint = My.Resources.str11150
        frmEditor.btnSpec.Hint = My.Resources.str11128
        frmEditor.btnContLine.Hint = My.Resources.str11145
        frmEditor.btnBreak.Hint = My.Resources.str11023
        frmEditor.btnCopy.Hint = My.Resources.str11025
        frmEditor.btnCopyRadial.Hint = My.Resources.str11125
        frmEditor.btnFlipH.Hint = My.Resources.str11079
        frmEditor.btnFlipV.Hint = My.Resources.str11080
        frmEditor.btnLocatePt.Hint = My.Resources.str11026
        frmEditor.btnLocateMid.Hint = My.Resources.str11114
        frmEditor.btnMirror.Hint = My.Resources.str11027
        frmEditor.btnMovePoint.Hint = My.Resources.str11028
        frmEditor.btnRotate.Hint = My.Resources.str11029
        frmEditor.btnRotateAngle.Hint = My.Resources.str11105
        frmEditor.btnRotateUnits.Hint = My.Resources.str11116
        frmEditor.btnScale.Hint = My.Resources.str11030
        frmEditor.btnSegment.Hint = My.Resources.str11112
        frmEditor.btnSquareLine.Hint = My.Resources.str11115
        frmEditor.btnStretch.Hint = My.Resources.str11142
        frmEditor.btnAlign.Hint = My.Resources.str11113
        frmEditor.btnOffset.Hint = My.Resources.str11094
        frmEditor.btnIntersect.Hint = My.Resources.str11052
        frmEditor.btnZoomAll.Hint = My.Resources.str11037
        frmEditor.btnZoomWindow.Hint = My.Resources.str11038
        frmEditor.btnZoomIn.Hint = My.Resources.str11121
        frmEditor.btnZoomOut.Hint = My.Resources.str11122
        frmEditor.btnZoomSelected.Hint = My.Resources.str11123
        frmEditor.btnZoomPrevious.Hint = My.Resources.str11124
        frmEditor.btnConstPt.Hint = My.Resources.str11055
        frmEditor.btnSettings.Hint = My.Resources.str11054
        frmEditor.btnObjectInfo.Hint = My.Resources.str11057
        frmEditor.btnChange.Hint = My.Resources.str11058
        frmEditor.btnGroup.Hint = My.Resources.str11117
        frmEditor.btnUngroup.Hint = My.Resources.str11081
        frmEditor.btnUngroupOverride.Hint = My.Resources.str11098
        frmEditor.btnHelp.Hint = My.Resources.str11064

    End Sub

End Module
