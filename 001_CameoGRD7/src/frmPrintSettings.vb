''' <summary>
''' Style text settings of the edit and print screens: which style data is written on the nest and
''' the text height. Apply keeps them (UpdateMTFSettings) and writes the style text again.
''' </summary>
Public Class frmPrintSettings
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmPrintSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dHgt As Double = 0
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            chkPrintStyle.Checked = udtPrintInfo.StyleNum
            chkPrintStyleName.Checked = udtPrintInfo.StyleName
            chkPrintDate.Checked = udtPrintInfo.StyleDate
            chkPrintSeason.Checked = udtPrintInfo.Season
            chkPrintSizeRange.Checked = udtPrintInfo.SizeRange
            chkPrintBase.Checked = udtPrintInfo.BaseSize
            chkPrintCompany.Checked = udtPrintInfo.CompanyInfo
            chkPrintNotes.Checked = udtPrintInfo.Notes
            ' The list holds ten heights, 0.5 to 5 in steps of 0.5; adding 0.5 is exact in binary
            ' floating point, so the loop ends right after 5.
            dHgt = 0.5
            While dHgt <= 5
                cboHeight.Properties.Items.Add(dHgt)
                dHgt += 0.5
            End While
            ' A zero height becomes 0.5 before display, and the shown value is the stored height
            ' times dUnits, so with dUnits 2 a height of 0.5 shows as 1.
            If udtText.TextHeight = 0 Then udtText.TextHeight = 0.5
            cboHeight.Text = (udtText.TextHeight * udtGlobal.dUnits).ToString
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' Dividing by dUnits undoes the scaling in Load, so text 1 with dUnits 2 stores 0.5.
            ' Empty text keeps the old height; non-numeric text makes CDbl throw, so the Catch
            ' reports it and none of the check boxes below are stored.
            If cboHeight.Text <> "" Then udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
            udtPrintInfo.StyleNum = chkPrintStyle.Checked
            udtPrintInfo.StyleName = chkPrintStyleName.Checked
            udtPrintInfo.StyleDate = chkPrintDate.Checked
            udtPrintInfo.Season = chkPrintSeason.Checked
            udtPrintInfo.SizeRange = chkPrintSizeRange.Checked
            udtPrintInfo.BaseSize = chkPrintBase.Checked
            udtPrintInfo.CompanyInfo = chkPrintCompany.Checked
            udtPrintInfo.Notes = chkPrintNotes.Checked
            UpdateMTFSettings()
            AddStyleText()
            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Closing stores nothing, so changes made since the last Apply are dropped.
        Me.Close()
    End Sub

End Class
