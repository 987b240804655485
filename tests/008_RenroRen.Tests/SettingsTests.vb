Imports System.Data.SqlServerCe
Imports RenroRen

''' <summary>
''' The settings screen takes the text defaults and saves the height into TDRSettings.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SettingsSaveWritesTextDefaults()
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnSettings.PerformClick()
        Dim f As frmSettings = StartTests.Forms.frmSettings
        Assert.True(f.Visible)
        Assert.Same(StartTests.Forms.frmMain, f.MdiParent)
        StartTests.Forms.frmMain.Hide() ' so CustomBox shows its message modeless
        Assert.Equal("Verdana", f.cboFont.Text)

        f.cboFont.Text = "Arial"
        f.cboHeight.Text = "0.25"
        f.txtRotation.Text = "0"
        f.btnSave.PerformClick()

        Using cn As New SqlCeConnection(modGlobals.gsSettingsData)
            Dim dt As New DataTable
            Call New SqlCeDataAdapter("SELECT TextHeight FROM TDRSettings WHERE ID = 0", cn).Fill(dt)
            Assert.Equal(0.25, CDbl(dt.Rows(0)("TextHeight")))
        End Using
        Assert.Equal("Arial", modStructures.udtText.FontName)
        Assert.Equal("Settings have been saved.", StartTests.Forms.frmDialog.lblInfo.Text)
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

End Class
