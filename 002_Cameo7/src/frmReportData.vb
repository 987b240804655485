''' <summary>
''' A dialog that shows the twelve report-field flags held in udtReportData as checkboxes. Load
''' applies the shared skin and copies each flag into its checkbox. Apply copies every checkbox back
''' into udtReportData and then calls UpdateReportDataSettings. Done disposes the form without
''' copying anything, so edits made since the last Apply never reach udtReportData.
''' </summary>
Public Class frmReportData

    ''' <summary>
    ''' Stays True until the Finally block of Load runs, whether or not loading threw.
    ''' </summary>
    Private bIsLoading As Boolean = True

    Private Sub frmReportData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Only the Metropolis skin enlarges the form, by 40 pixels in height and 25 in width;
            ' other skins keep the designer size.
            Select Case udtGlobal.SkinName
                Case "Metropolis"
                    Me.Height = Me.Height + 40
                    Me.Width = Me.Width + 25
            End Select
            Me.TopMost = True

            chkStyleNum.Checked = udtReportData.StyleNum
            chkStyleName.Checked = udtReportData.StyleName
            chkDateCreated.Checked = udtReportData.DateCreated
            chkBodyType.Checked = udtReportData.BodyType
            chkGarmentType.Checked = udtReportData.GarmentType
            chkSeason.Checked = udtReportData.Season
            chkStyleDescription.Checked = udtReportData.StyleDescription
            chkPatternsList.Checked = udtReportData.PatternsList
            chkBaseSize.Checked = udtReportData.BaseSize
            chkSizeRange.Checked = udtReportData.SizeRange
            chkStyleVersion.Checked = udtReportData.StyleVersion
            chkCompany.Checked = udtReportData.CompanyInfo
        Catch ex As Exception
            ' The error is reported with this method's name as the prompt.
            Dim sPrompt As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sPrompt, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.ItemClick
        udtReportData.StyleNum = chkStyleNum.Checked
        udtReportData.StyleName = chkStyleName.Checked
        udtReportData.DateCreated = chkDateCreated.Checked
        udtReportData.BodyType = chkBodyType.Checked
        udtReportData.GarmentType = chkGarmentType.Checked
        udtReportData.Season = chkSeason.Checked
        udtReportData.StyleDescription = chkStyleDescription.Checked
        udtReportData.PatternsList = chkPatternsList.Checked
        udtReportData.BaseSize = chkBaseSize.Checked
        udtReportData.SizeRange = chkSizeRange.Checked
        udtReportData.StyleVersion = chkStyleVersion.Checked
        udtReportData.CompanyInfo = chkCompany.Checked

        ' Runs only after all twelve fields are assigned, so it sees the complete new set.
        UpdateReportDataSettings()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
End Class
