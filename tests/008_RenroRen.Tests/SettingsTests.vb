' Opens the settings screen from the welcome form, saves, then reads the settings database
' directly to check what each table received. Each test starts a fresh program with
' StartTests.StartUp and disposes frmMain at the end.
Imports System.Data.SqlServerCe
Imports RenroRen

''' <summary>
''' The settings screen saves the text defaults into TDRSettings and the print choices into Settings.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SettingsSaveWritesTextAndPrintDefaults()
        StartTests.StartUp()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnSettings.PerformClick()
        Dim f As frmSettings = StartTests.Forms.frmSettings
        Assert.True(f.Visible)
        Assert.Same(StartTests.Forms.frmMain, f.MdiParent)
        Assert.Equal("Verdana", f.cboFont.Text)

        f.cboFont.Text = "Arial"
        f.cboHeight.Text = "0.25"
        f.txtRotation.Text = "0"
        ' Inverting the stored value makes the save visible in the data whatever the default is.
        f.chkAllToBlack.Checked = Not f.chkAllToBlack.Checked
        f.btnSave.PerformClick()

        Using cn As New SqlCeConnection(modGlobals.gsSettingsData)
            Dim dt As New DataTable
            ' Joining the two tables only through their ID 0 rows gives one row with columns from
            ' both, which the asserts read.
            Call New SqlCeDataAdapter("SELECT FontName, TextHeight, AllToBlack FROM TDRSettings, Settings WHERE TDRSettings.ID = 0 AND Settings.ID = 0", cn).Fill(dt)
            Assert.Equal("Arial", dt.Rows(0)("FontName"))
            Assert.Equal(f.chkAllToBlack.Checked, CBool(dt.Rows(0)("AllToBlack")))
            Assert.Equal(0.25, CDbl(dt.Rows(0)("TextHeight")))
        End Using
        Assert.Equal("Settings have been saved.", StartTests.Messages.Last())
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A help window position stored in Config survives a settings save made before Help is opened.
    ''' </summary>
    <Fact>
    Public Sub SettingsSaveKeepsTheStoredHelpPosition()
        StartTests.StartUp()
        Using cn As New SqlCeConnection(modGlobals.gsSettingsData)
            cn.Open()
            Call New SqlCeCommand("UPDATE Config SET formHelpX = 300, formHelpY = 200 WHERE ID = 0", cn).ExecuteNonQuery()
        End Using
        ' The position is written straight to Config, so LoadSettings has to reload it. The save
        ' made next must then keep those loaded values.
        modSettings.LoadSettings()
        StartTests.Forms.frmMain.Show()
        StartTests.Forms.frmWelcome.btnSettings.PerformClick()
        StartTests.Forms.frmSettings.btnSave.PerformClick()

        Using cn As New SqlCeConnection(modGlobals.gsSettingsData)
            Dim dt As New DataTable
            Call New SqlCeDataAdapter("SELECT formHelpX, formHelpY FROM Config WHERE ID = 0", cn).Fill(dt)
            Assert.Equal(300, CInt(dt.Rows(0)("formHelpX")))
            Assert.Equal(200, CInt(dt.Rows(0)("formHelpY")))
        End Using
        StartTests.AssertNoErrors()
        StartTests.Forms.frmMain.Dispose()
    End Sub

End Class
