Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' Alter setup (style, client chart, base size), then the alteration of the tagged base
''' pattern to the client, through the forms as frmWelcome opens them.
''' </summary>
Public Class AlterTests

    Private Shared Sub OpenAlterSetup(ParamArray sClients() As String)
        StartTests.StartUp()
        Sample.AddSample()
        PickStyle("SK100", sClients)
    End Sub

    Private Shared Sub PickStyle(ByVal sStyle As String, ParamArray sClients() As String)
        modLicense.StartProgram()
        Forms.frmWelcome.btnGrade.PerformClick()
        Dim f As frmAlterSetup = Forms.frmAlterSetup
        Dim oNode As TreeNode = Nothing
        For Each n As TreeNode In AllNodes(f.tvStyles.Nodes)
            If CStr(n.Tag) = sStyle Then oNode = n
        Next
        Raise(f, "tvStyles_NodeMouseClick", f.tvStyles, New TreeNodeMouseClickEventArgs(oNode, MouseButtons.Left, 1, 0, 0))
        For Each sClient As String In sClients
            f.lstCharts.SetSelected(f.lstCharts.Items.IndexOf(sClient), True)
        Next
        f.cboBaseSize.SelectedIndex = f.cboBaseSize.Properties.Items.IndexOf("Size 10")
    End Sub

    Private Shared Iterator Function AllNodes(ByVal oNodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In oNodes
            Yield n
            For Each c As TreeNode In AllNodes(n.Nodes)
                Yield c
            Next
        Next
    End Function

    <Fact>
    Public Sub AlterOneClientMovesPointsByClientDifference()
        OpenAlterSetup("Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane: Hip 41, Height 66 -> FHip 10.25, Outseam 58, hip line at 58 - 9.16.
        Dim oLines As List(Of String) = Sample.LinesOnLayer(43)
        Assert.Equal(10, oLines.Count)
        Assert.Contains("0,58 10.25,58", oLines)
        Assert.Contains("10.25,58 10.25,48.84", oLines)
        Assert.Contains("0,58 -10.25,58", oLines)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub AlterCoverallMovesKneeAndInseamByClientDifference()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddCoverall()
        PickStyle("CV100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane: Hip 41 against 38, Height 66 against 64, the rest as the base size.
        Dim oLines As List(Of String) = Sample.LinesOnLayer(43)
        ' Back knee: Bhem/2 grows 0.28 a side, KneeDepth 1; the back is drafted before any front.
        Assert.Contains("-3.75,29 3.75,29", oLines)
        ' Back armhole at the side: chest and Cb unchanged, so it stays.
        Assert.Contains("-9,9 9,9", oLines)
        ' Front inseam at the crotch: Fhip4 grows 0.19 a side; -Crotch - Fhip4 stays.
        Assert.Contains("-1.82,13 1.82,13", oLines)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub KimonoBackMidSideseamMovesAsTheSideSeamMidpoint()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("KB100", "Kimono Back", "-9 30 -8.75 20", 18, 20)
        PickStyle("KB100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane: hip 41 against 38, chest and back length alike. The side waist (tag 20) moves out
        ' 0.75, the midpoint of armhole side and side waist (tag 18) half of that, 0.375.
        Assert.Equal({"-9.38,30 -9.5,20"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub KimonoCenterDartLeftLegMovesAgainstItsRightLeg()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("KF100", "Kimono Front", "3 20 5 20", 40, 44)
        PickStyle("KF100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane's waist 30 against 28 takes CWDart from 2.625 to 2.75: the right leg of the waist
        ' dart (tag 40) moves out 0.125 and its left leg on the same side (tag 44) in as much.
        Assert.Equal({"3.12,20 4.88,20"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub RaglanCenterDartFrontSideWaistMovesByTheHip()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("RF100", "Raglan Front", "9 30 8.75 0", 0, 14)
        PickStyle("RF100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane's hip 41 against 38 moves the side waist (tag 14) out by a quarter of 3; tag 0 stays.
        Assert.Equal({"9,30 9.5,0"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub RaglanCenterDartFrontWaistDartLegsMoveTogether()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("RF101", "Raglan Front", "3 0 5 0", 34, 38)
        PickStyle("RF101", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Jane's waist 30 against 28 takes CWDart from 2.625 to 2.75: the right leg of the waist
        ' dart (tag 34) moves out 0.125 and its left leg (tag 38) in as much.
        Assert.Equal({"3.12,0 4.88,0"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub BatchAlterationSavesEachClientFile()
        OpenAlterSetup("Jane", "Mary")
        Raise(Forms.frmAlterSetup, "optBatch0_CheckedChanged", Forms.frmAlterSetup.optBatch1, EventArgs.Empty)
        Forms.frmAlterSetup.btnNext.PerformClick()
        Using Sample.AnswerDialogs(0)
            Forms.frmAlter.btnGrade.PerformClick()
        End Using

        ' Batch mode saves every client file, evaluation mode or not.
        Dim sClients As String = Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Clients/Women/")
        Assert.Contains(" 10.25 58 10.25 48.84" & vbLf, File.ReadAllText(sClients & "SK100_Jane.mtf"))
        Assert.Contains(" 9 54 9 45.47" & vbLf, File.ReadAllText(sClients & "SK100_Mary.mtf"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub BatchAlterationDeletesTheClientChartsWhenAsked()
        OpenAlterSetup("Jane", "Mary")
        Raise(Forms.frmAlterSetup, "optBatch0_CheckedChanged", Forms.frmAlterSetup.optBatch1, EventArgs.Empty)
        Using Sample.AnswerDialogs(2)
            Forms.frmAlterSetup.chkDeleteCharts.Checked = True
        End Using
        Forms.frmAlterSetup.btnNext.PerformClick()
        Using Sample.AnswerDialogs(0)
            Forms.frmAlter.btnGrade.PerformClick()
        End Using

        ' Yes on the warning deletes the client charts altered; the base size stays.
        Assert.Equal(1, ChartCount())

        ' The next alteration, the box left unticked, deletes none.
        OpenAlterSetup("Jane", "Mary")
        Raise(Forms.frmAlterSetup, "optBatch0_CheckedChanged", Forms.frmAlterSetup.optBatch1, EventArgs.Empty)
        Forms.frmAlterSetup.btnNext.PerformClick()
        Using Sample.AnswerDialogs(0)
            Forms.frmAlter.btnGrade.PerformClick()
        End Using
        Assert.Equal(3, ChartCount())
    End Sub

    Private Shared Function ChartCount() As Integer
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand("SELECT COUNT(*) FROM Charts WHERE ChartName IN ('Jane', 'Mary', 'Size 10')", cn)
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    <Fact>
    Public Sub LicensedSaveWritesClientPatternAndPicture()
        OpenAlterSetup("Jane")
        modGlobals.gbRetailMode = True
        modStructures.udtModules.MTF = True
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()
        Using Sample.AnswerDialogs(0)
            Forms.frmAlter.btnSave.PerformClick()
        End Using

        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Styles/Patterns/Clients/Women/SK100_Jane.mtf")))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Styles/Images/MTF/Women/SK100_Jane.png")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub LabelsAreAddedToAlteredPieces()
        OpenAlterSetup("Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        ' In the labels dialog the user picks the front, types a label, applies and closes.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmLabels.Visible Then
                                   t.Stop()
                                   Forms.frmLabels.lstPatterns.SetSelected(0, True)
                                   Forms.frmLabels.txtLabel0.Text = "FRONT - CUT 1"
                                   Forms.frmLabels.btnApply.PerformClick()
                                   Forms.frmLabels.btnDone.PerformClick()
                               End If
                           End Sub
        Using Sample.AnswerDialogs(0)
            t.Start()
            Forms.frmAlter.btnLabels.PerformClick()
        End Using
        Forms.frmAlter.btnGrade.PerformClick()

        Assert.Contains("FRONT - CUT 1", Sample.Texts())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub MeasurementsTabShowsClientAndBaseBraSizes()
        OpenAlterSetup("Jane")
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand("UPDATE Charts SET BraSize = CASE ChartName WHEN 'Jane' THEN 'C' ELSE 'B' END", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.tabAll.SelectedTabPage = Forms.frmAlter.tabAll.TabPages(1)

        Assert.Equal("C", Forms.frmAlter.cmbBraSize.Text)
        Assert.Equal("B", Forms.frmAlter.cmbBBraSize.Text)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub NextStopsAtTheLastClient()
        OpenAlterSetup("Jane", "Mary")
        Raise(Forms.frmAlterSetup, "optBatch0_CheckedChanged", Forms.frmAlterSetup.optBatch0, EventArgs.Empty)
        Forms.frmAlterSetup.btnNext.PerformClick()
        Using Sample.AnswerDialogs(0)
            Forms.frmAlter.btnGrade.PerformClick()
            ' Next pressed twice without grading in between goes no further than Mary.
            Forms.frmAlter.btnNext.PerformClick()
            Forms.frmAlter.btnNext.PerformClick()
            Forms.frmAlter.btnGrade.PerformClick()
        End Using

        Assert.Contains("9,54 9,45.47", Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub LabelsTakeTheTypedRotation()
        OpenAlterSetup("Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        ' The user types 90 degrees and applies twice before closing the labels dialog.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmLabels.Visible Then
                                   t.Stop()
                                   Forms.frmLabels.lstPatterns.SetSelected(0, True)
                                   Forms.frmLabels.txtLabel0.Text = "FRONT - CUT 1"
                                   Forms.frmLabels.txtRotation.Text = "90"
                                   Forms.frmLabels.btnApply.PerformClick()
                                   Forms.frmLabels.btnApply.PerformClick()
                                   Forms.frmLabels.btnDone.PerformClick()
                               End If
                           End Sub
        Using Sample.AnswerDialogs(0)
            t.Start()
            Forms.frmAlter.btnLabels.PerformClick()
        End Using
        Forms.frmAlter.btnGrade.PerformClick()

        Dim lHandle As Long
        Dim bMore As Boolean = modGlobals.gActiveCAD.First(lHandle)
        Dim dAngle As Double = -1
        Do While bMore
            If modGlobals.gActiveCAD.GetKind(lHandle) = 7 AndAlso modGlobals.gActiveCAD.GetTextString(lHandle) = "FRONT - CUT 1" Then dAngle = modGlobals.gActiveCAD.GetTextAngle(lHandle)
            bMore = modGlobals.gActiveCAD.Next(lHandle)
        Loop
        Assert.Equal(Math.PI / 2, dAngle, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub OnePieceSkirtWithoutDartsMovesWaistAndHipByTheQuarterDifference()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("OS100", "Skirt Front", "7 56 9.5 47.16", 3, 13)
        Exec("UPDATE Styles SET NumDarts = '0,' WHERE StyleNum = 'OS100'")
        PickStyle("OS100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' A one-piece skirt whose piece has no darts: Jane's waist 30 against 28 moves the waist
        ' point (tag 3) out 0.5, her hip 41 against 38 the hip point (tag 13) out 0.75.
        Assert.Equal({"7.5,58 10.25,48.84"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub BackSkirtOuterDartLegsMoveApartAlike()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("SB100", "Skirt Back", "-3 56 3 56", 3, 4)
        PickStyle("SB100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Tags 3 and 4 are the outer legs of the back darts, Cwd + BDart either side of centre
        ' back; Jane's larger waist dart and dart uptake move both out by the same amount.
        Dim s() As String = Sample.LinesOnLayer(43).Single().Split(" "c, ","c)
        Dim dX3 As Double = Double.Parse(s(0), Globalization.CultureInfo.InvariantCulture)
        Dim dX4 As Double = Double.Parse(s(2), Globalization.CultureInfo.InvariantCulture)
        Assert.True(dX4 > 3.2)
        Assert.Equal(-dX4, dX3, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub OnePieceSleeveBicepAndElbowMoveByTheLongerArm()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("SL100", "One Piece Sleeve", "-5 10 -5 5", 6, 14)
        ' Jane as the base size but for an arm 1 longer from shoulder to wrist.
        Exec("UPDATE Charts SET Waist = 28, Hip = 38, Height = 64, ShWrist = 24 WHERE ChartName = 'Jane'")
        PickStyle("SL100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' The cap stays, so the bicep line (tag 6) moves the whole 1 and the elbow line (tag 14),
        ' halfway along the upper arm, half of it.
        Assert.Equal({"-5,11 -5,5.5"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub TwoPieceSleeveFrontCapPointMovesWithTheCapTop()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("SL102", "Two Piece Sleeve", "12 20 10 23", 3, 1)
        ' Jane as the base size but for a chest 2 larger.
        Exec("UPDATE Charts SET Waist = 28, Hip = 38, Height = 64, Chest = 38 WHERE ChartName = 'Jane'")
        PickStyle("SL102", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' The larger chest widens the front bicep (4.73 to 5.05) and deepens the cap (6.23 to 6.37).
        ' The front cap point (tag 3) lies a quarter of the front bicep from the cap top down the
        ' front cap line: (11.6, 21.89) for the base, (11.73, 21.83) for Jane.
        Assert.Equal({"12.12,19.93 10,23"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub BodysuitFrontMovesBustPointsByHalfTheBustSpanDifference()
        StartTests.StartUp()
        modStructures.udtGlobal.BodyType = BodyTypes.Women
        modGlobals.BaseValues(MainIdx.ConstBustPt) = 7
        modGlobals.ClientValues(MainIdx.ConstBustPt) = 8
        modLeotardStylesClient.BodysuitFrontClient()
        modLeotardStyles.BodysuitFront()

        ' Points 40 and 41 are the bust points, half the bust span either side of centre front.
        Assert.Equal({0.5, -0.5}, {modGlobals.XCoor(40), modGlobals.XCoor(41)})
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub ChildBodysuitFrontShoulderHeightMovesByTheLongerCentreBack()
        StartTests.StartUp()
        modStructures.udtGlobal.BodyType = BodyTypes.Children
        For Each dValues() As Double In {modGlobals.BaseValues, modGlobals.ClientValues}
            dValues(MainIdx.ConstCB) = 12
            dValues(MainIdx.ConstBWidth) = 11
        Next
        modGlobals.ClientValues(MainIdx.ConstCB) = 13
        modLeotardStylesClient.BodysuitFrontClient()
        modLeotardStyles.BodysuitFront()

        ' Point 8 is the front shoulder height, from a front slope of Cf + 3 and half the front
        ' width 5.25: Sqrt(14.5^2 - 5.25^2) = 13.52 for the client, Sqrt(13.5^2 - 5.25^2) = 12.44 for the base.
        Assert.Equal(1.08, modGlobals.YCoor(8), 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub PantBackInseamPointMovesBetweenCrotchLineAndKnee()
        StartTests.StartUp()
        Sample.AddSample()
        Sample.AddSheathPiece("PB100", "Pant Back", "4 31 0 0", 7, 0)
        PickStyle("PB100", "Jane")
        Forms.frmAlterSetup.btnNext.PerformClick()
        Forms.frmAlter.btnGrade.PerformClick()

        ' Point 7 lies half the knee-to-waist distance below the crotch line: 56 - 11.41 - 14 for
        ' the base size, 58 - 11.22 - 14.5 for Jane, so it rises 1.69; half the crotch extension
        ' takes it out 0.375.
        Assert.Equal({"4.38,32.69 0,0"}, Sample.LinesOnLayer(43))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    Private Shared Sub Exec(ByVal sSQL As String)
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Using cmd As New System.Data.SqlServerCe.SqlCeCommand(sSQL, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
