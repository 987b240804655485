Imports ElriRio
Imports DevExpress.XtraEditors
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' What the Startup handler does before the main form opens.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sInfo As String = ""
        Dim iType As Integer = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        ' A new process: no style chosen yet (an earlier test in this one may have clicked every option).
        modStructures.udtStyle = Nothing
        modStructures.udtStyleText = Nothing
        modStructures.udtSetting = Nothing
        With modStructures.udtGlobal
            .ProgramTitle = "Cameo Women's Knits Library v7"
            .Program = "Cameo7"
            .ProgramFlag = 5
            .CameoModule = 8
            .BodyType = 0
        End With
        modLicenseNET.GetCodes(sInfo, iType)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";" & "Password=" & sInfo & ";"
        modGlobals.gsLibStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoLibStyles" & modGlobals.gsChartsExt & ";" & "Password=" & sInfo & ";"
        modGlobals.gsDrawingsPath = modGlobals.gsSystemPath & "\Drawings\FENTEVEX7\"
        modUtilties.GetCurrentCulture()
        modSettings.LoadSettings()
        modLicense.StartProgram()
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
    End Sub

    ''' <summary>
    ''' A click on a control, as the mouse gives it.
    ''' </summary>
    Friend Shared Sub Click(c As System.Windows.Forms.Control)
        Assert.True(c.Enabled And c.Visible, c.Name & " cannot be clicked")
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The option button of a group captioned sCaption.
    ''' </summary>
    Friend Shared Function Opt(f As frmMain, sGroup As String, sCaption As String) As CheckEdit
        For Each c As System.Windows.Forms.Control In f.pnlOptions.Controls("grp" & sGroup).Controls
            If c.Text = sCaption Then Return CType(c, CheckEdit)
        Next
        Throw New ArgumentException(sGroup & " has no " & sCaption)
    End Function

    <Fact>
    Public Sub StartOpensMainInEvaluationModeOnTheSampleChart()
        StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        Assert.False(modGlobals.gbRetailMode)
        Assert.Equal("Cameo Women's Knits Library v7 Evaluation", f.Text)
        Assert.Same(f.CADPattern, modGlobals.gActiveCAD)
        Assert.Same(f.CADBack, modGlobals.gsDrawBackCAD)
        ' the sample chart's sizes, and the front ones worked out from them
        Assert.Equal("Chart: Cameo_Sample_Client_Women", f.sbChartName.Caption)
        Assert.Equal(36.0, modStructures.udtMeas.ChestCir)
        Assert.Equal(14.5, modStructures.udtMeas.Cf)
        Assert.Equal(14.0, modStructures.udtMeas.FWidth)
        AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The bar is docked along the top, clear of the drawing views, and its Draft button drafts.
    ''' </summary>
    <Fact>
    Public Sub BarSitsAboveTheViewsAndItsDraftButtonDrafts()
        StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        Click(Opt(f, "GarmentType", "Blouses"))
        Click(Opt(f, "UStyle", "Classic"))
        Click(Opt(f, "FNeckline", "Scoop"))

        Assert.Equal(System.Windows.Forms.DockStyle.Top, f.barDockControlTop.Dock)
        Assert.Equal(f.ClientSize.Width, f.barDockControlTop.Width)
        Assert.False(f.barDockControlTop.Bounds.IntersectsWith(f.CADPattern.Bounds))
        Assert.False(f.barDockControlTop.Bounds.IntersectsWith(f.pnlOptions.Bounds))
        Dim draft As System.Windows.Forms.ToolStripItem = Nothing
        For Each c As System.Windows.Forms.Control In f.barDockControlTop.Controls
            For Each item As System.Windows.Forms.ToolStripItem In CType(c, System.Windows.Forms.ToolStrip).Items
                If item.Text = "Draft" Then draft = item
            Next
        Next
        draft.PerformClick()

        Dim h As Long = 0
        Assert.True(f.CADPattern.First(h))
        AssertNoErrors()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' A chart chosen from the list loads its sizes, and the fit defaults follow it.
    ''' </summary>
    <Fact>
    Public Sub AChartChosenFromTheListLoadsItsSizes()
        StartUp()
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Dim cmd As New System.Data.SqlServerCe.SqlCeCommand("INSERT INTO Charts (ChartName, BodyType, ChartType, Units, ChartActive, Chest, Cb, BWidth, Neck, Waist, Hip, Height, BustDepth, BustPt) VALUES ('Tall Client', 0, 1, 0, 1, 40, 17.5, 16, 15, 32, 42, 70, 11, 8)", cn)
            cmd.ExecuteNonQuery()
        End Using
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        Assert.Equal("16.4", modControlArrays.cmbSleeveLength.Text)

        f.cmbCharts.SelectedIndex = f.cmbCharts.Properties.Items.IndexOf("Tall Client")

        Assert.Equal("Chart: Tall Client", f.sbChartName.Caption)
        Assert.Equal(40.0, modStructures.udtMeas.ChestCir)
        Assert.Equal(16.0, modStructures.udtMeas.Cf)
        ' the sleeve length of the fit defaults: 70 * 0.35 - 6
        Assert.Equal("18.5", modControlArrays.cmbSleeveLength.Text)
        AssertNoErrors()
        f.Dispose()
    End Sub

End Class
