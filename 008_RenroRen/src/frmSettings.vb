''' <summary>
''' Loads the shared settings structures udtPrint, udtText and udtGlobal into the form's controls
''' and writes option and checkbox clicks straight back into them. Save copies the font, height,
''' color and angle, then calls the three Update routines and shows a confirmation. bIsLoading is
''' held True for the whole of Load, so the line-width and checkbox handlers ignore the control
''' changes that Load itself makes. Done disposes the form and shows the welcome form inside
''' frmMain, and Reset deletes the saved toolbar layout file once the user confirms.
''' </summary>
Public Class frmSettings
    Dim sMsg As String = Nothing
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True only while Load runs. The Finally block clears it even after an error, so the handlers
    ''' keep working afterwards.
    ''' </summary>
    Dim bIsLoading As Boolean = False

    Private Sub frmSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name

            'Reset Checks - form gets loaded from hide/show so values may change
            'usually used with a class module because of global memory, but if a form
            'gets reloaded, most of the time it's best if the values are changed to
            'reflect the Database.

            'Populate Main Combo Controls
            FillFontCombo()
            ' Both combos are filled before their Text is set, so the height list already matches
            ' the current unit system.
            FillHeightCombo()

            ' A LineWidth outside 0 to 2 leaves all three options unchanged.
            Select Case udtPrint.LineWidth
                Case 0 'normal
                    optLineWidth1.Checked = True
                Case 1 'med
                    optLineWidth2.Checked = True
                Case 2 'bold
                    optLineWidth3.Checked = True

            End Select

            ' When marks are off, both style options are disabled and neither is checked here.
            If udtPrint.PrintMarks = False Then
                optMarks0.Enabled = False
                optMarks1.Enabled = False
            Else
                Select Case udtPrint.PrintMarkStyle
                    Case 0
                        optMarks0.Checked = True
                    Case 1
                        optMarks1.Checked = True

                End Select
            End If

            ' PrintText is forced to True on every load, whatever was stored before.
            udtText.PrintText = True
            chkAllToBlack.Checked = udtPrint.AllToBlack
            ' The checkbox state equals PrintMarks, so checked means marks are printed.
            chkSuppressPrint.Checked = udtPrint.PrintMarks

            'ADA Update; replace hard-coded font and height with variables
            'font name
            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Verdana"
                cboFont.Text = "Verdana"
            End If

            'height
            If udtText.TextHeight <> Nothing Then
                cboHeight.Text = (udtText.TextHeight * udtGlobal.dUnits).ToString
                cboHeight.Text = udtText.TextHeight.ToString()
            Else
                Select Case udtGlobal.iUnits
                    Case 0
                        cboHeight.Text = ".5"
                    Case 1
                        cboHeight.Text = "1"
                End Select
                udtText.TextHeight = 0.5
            End If
            'redmine 5186 Color is not set to black
            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboTEColorEdit.Color = Color.Black
            Else
                cboTEColorEdit.Color = udtText.TextColor
            End If
            txtRotation.Text = udtText.TextAngle.ToString()


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        Try

        'redmine 5186 Color is not set to black
        udtText.TextColor = cboTEColorEdit.Color 'redmine 5186

        ' Text that cannot convert to the field's type throws here. The Catch then skips all three
        ' Update calls and the confirmation.
        udtText.FontName = cboFont.Text 'redmine 5186
        udtText.TextHeight = cboHeight.Text  'redmine 5186
        udtText.TextAngle = txtRotation.Text   'redmine 5186

        ' udtText is filled first, so these calls see the values just edited.
        UpdateTDRSettings()
        UpdatePrintSettings()
        UpdateConfigSettings()
        sMsg = "Settings have been saved."
        iResponse = CustomBox(sMsg, eMessageType.Information)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
        frmWelcome.MdiParent = frmMain
        frmWelcome.Show()
    End Sub

    Private Sub chkAllToBlack_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllToBlack.CheckedChanged

        If bIsLoading = True Then Exit Sub

        udtPrint.AllToBlack = chkAllToBlack.Checked

    End Sub

    Private Sub chkSuppressPrint_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuppressPrint.CheckedChanged

        If bIsLoading = True Then Exit Sub

        ' Unchecking sets the style to -1 and disables both options. Checking takes the style from
        ' whichever option is checked, and if neither is, the previous style, possibly -1, stays.
        udtPrint.PrintMarks = chkSuppressPrint.Checked
        Select Case chkSuppressPrint.Checked
            Case False 'Unchecked
                udtPrint.PrintMarkStyle = -1
                optMarks0.Enabled = False
                optMarks1.Enabled = False
            Case True 'Checked
                If optMarks0.Checked = True Then
                    udtPrint.PrintMarkStyle = 0

                ElseIf optMarks1.Checked = True Then
                    udtPrint.PrintMarkStyle = 1

                End If
                optMarks0.Enabled = True
                optMarks1.Enabled = True
        End Select


    End Sub

    Private Sub optLineWidth_Click(sender As Object, e As EventArgs) Handles optLineWidth1.Click, optLineWidth2.Click, optLineWidth3.Click

        ' The Tag carries the 0 to 2 index that Load's Select maps to the options. This local
        ' shadows the form's iResponse field.
        Dim iResponse As Integer = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        If bIsLoading = True Then Exit Sub
        udtPrint.LineWidth = iResponse

    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one has no bIsLoading check. The Tag gives style 0 or 1.
    ''' </summary>
    Private Sub optMarks(sender As Object, e As EventArgs) Handles optMarks0.Click, optMarks1.Click
        'called program title changed to optmarks to remove switch statement
        udtPrint.PrintMarkStyle = CShort(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
    End Sub


    Private Sub FillFontCombo()
        cboFont.Properties.Items.Clear()

        ' Lists every font family installed on the machine.
        For Each oFamily As FontFamily In FontFamily.Families
            cboFont.Properties.Items.Add(oFamily.Name)
        Next

    End Sub

    Private Sub FillHeightCombo()

        Dim dTextVal As Double = Nothing

        cboHeight.Properties.Items.Clear()
        'redmine 5104
        'change Height Values to .100 for Metric (0) and to 1 for US(1)
        Select Case udtGlobal.iUnits
            ' Metric gets steps of 0.1 up to about 3. US units get steps of 0.5 from 0.5 to 7.5,
            ' which is 15 entries. Any other iUnits value leaves the list empty.
            Case 0
                dTextVal = .1
                Do
                    cboHeight.Properties.Items.Add(CStr(dTextVal))
                    dTextVal = dTextVal + 0.1
                Loop Until dTextVal > 3

            Case 1
                dTextVal = 0.5
                Do
                    cboHeight.Properties.Items.Add(CStr(dTextVal))
                    dTextVal = dTextVal + 0.5
                Loop Until dTextVal > 7.5
        End Select


    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Dim sTbrMenuXml As String = gsSystemPath & "\Contents\Toolbars\TDRToolbarLayout.xml"

        Try
            sMsg = "This command will reset the menus and toolbars to factory settings and CANNOT be undone.  Do you wish to continue?"
            iResponse = CustomBox(sMsg, eMessageType.ExclamationGeneral)

            ' A return of 2 is taken as consent. With And, both conditions are evaluated, and the
            ' file is deleted only if it exists.
            If iResponse = 2 And IO.File.Exists(sTbrMenuXml) = True Then
                Kill(sTbrMenuXml)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Failures here are reported without a dialog.
            GeneralErrorNoDialog(sProcName, ex)

        End Try
    End Sub
End Class
