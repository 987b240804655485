' Tests for the CyroTo upgrade wizard, run against one fresh v7 program folder and one v6 folder
' built beside it. Start sets the two folder globals, runs the application's Startup handler by
' reflection and shows the main form. Each page test then pairs Start with Finish in a Finally
' block, and Finish disposes every open form. Answering hooks the message loop's idle event to
' click through message boxes and to drive the folder browser while an action runs. The remaining
' tests call single load modules directly with the globals set by hand, then check the v7
' databases through Query and the log through NoErrors.
Imports System.Windows.Forms
Imports System.Data.SqlServerCe
Imports CyroTo

''' <summary>
''' The wizard as its start opens it, on one fresh copy of the program folder and one v6 folder made
''' from V6/ (modHelp and the photo modules read gsSystemPath and gsCameoPrevPath once, on first use).
''' </summary>
Public Class WizardTests

    ''' <summary>
    ''' Returns the program's default form instances, so the tests reach the same frmMain, frmHelp
    ''' and frmUpgrade objects that the program's own code opens.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.CyroTo.My.MyProject.MyForms
        Get
            Return Global.CyroTo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Shared fields are initialized in text order, and MakeV6Folder reads sV7, so sV7 must stay
    ''' declared above sV6 or it would still be Nothing when the v6 folder is built.
    ''' </summary>
    Private Shared ReadOnly sV7 As String = FreshProgramFolder()
    Private Shared ReadOnly sV6 As String = MakeV6Folder()

    ''' <summary>A v6 folder: V6/ with each Databases\X.sql run on a copy of the program's X.sdf.</summary>
    Private Shared Function MakeV6Folder() As String
        ' Walks up from the test assembly's folder to the one holding Suite.sln; if no ancestor
        ' holds it, GetDirectoryName ends with Nothing and Path.Combine then throws.
        Dim sRoot As String = Path.GetDirectoryName(GetType(WizardTests).Assembly.Location)
        Do Until File.Exists(Path.Combine(sRoot, "Suite.sln"))
            sRoot = Path.GetDirectoryName(sRoot.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim sSource As String = Path.Combine(sRoot, "tests", "003_CyroTo.Tests", "V6")
        ' The v6 folder is a sibling of the v7 one: a trailing "/" is trimmed first, so "/tmp/x/"
        ' gives "/tmp/x.v6", not "/tmp/x/.v6".
        Dim sTarget As String = sV7.TrimEnd("/"c) & ".v6"
        For Each sFile As String In Directory.GetFiles(sSource, "*", SearchOption.AllDirectories)
            Dim sTo As String = sFile.Replace(sSource, sTarget)
            Directory.CreateDirectory(Path.GetDirectoryName(sTo))
            ' A script X.sql becomes X.sdf, started from a copy of the program's own X.sdf when
            ' one exists (else an empty file), and each non-blank line runs as one statement, so a
            ' statement in the script may not span lines.
            If sFile.EndsWith(".sql") Then
                sTo = Path.ChangeExtension(sTo, ".sdf")
                Dim sV7Db As String = Path.Combine(sV7, "Databases", Path.GetFileName(sTo))
                If File.Exists(sV7Db) Then File.Copy(sV7Db, sTo) Else File.WriteAllBytes(sTo, New Byte() {})
                Dim cn As New SqlCeConnection("Data Source=" & sTo)
                cn.Open()
                For Each sLine As String In File.ReadAllLines(sFile)
                    If sLine.Trim() <> "" Then Call New SqlCeCommand(sLine, cn).ExecuteNonQuery()
                Next
                cn.Close()
            Else
                File.Copy(sFile, sTo)
            End If
        Next
        Return sTarget
    End Function

    ''' <summary>Runs the program's Startup handler, then shows the main form as the application would.</summary>
    Private Shared Sub Start()
        ' The folders are set before the handler runs, so whatever it builds from them, such as
        ' gsStylesData checked below, names the test folders.
        modGlobals.gsSystemPath = sV7
        modGlobals.gsCameo6Path = sV6
        ' frmBrowse lists the Desktop folder first, as on Windows.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        ' The handler is a non-public instance method, invoked on a new MyApplication with Nothing
        ' for both sender and event arguments.
        GetType(Global.CyroTo.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(New Global.CyroTo.My.MyApplication(), New Object() {Nothing, Nothing})
        Forms.frmMain.Show()
        ' Processes the queued window messages, so forms opened while the main form shows are up
        ' before a test inspects them.
        Application.DoEvents()
    End Sub

    Private Shared Sub Finish()
        ' The forms are copied into a list first, since disposing a form removes it from OpenForms
        ' while the loop would still be walking that collection.
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        ' Reset so the next test starts with the v6 flag off, whatever this test's pages set.
        modGlobals.gbCameo6 = False
    End Sub

    ''' <summary>
    ''' Runs an action while answering each frmDialog (YES where shown, else OK) and handing each
    ''' frmBrowse to onBrowse; returns the dialog texts.
    ''' </summary>
    Private Shared Function Answering(ByVal action As Action, Optional ByVal onBrowse As Action(Of frmBrowse) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim bBrowsing As Boolean = False
        ' Runs each time a message loop goes idle, including the modal loop of a dialog the action
        ' opens. This is how a message box gets answered while action() is still blocked inside
        ' it.
        Dim idle As EventHandler =
            Sub(s, e)
                Dim forms As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                Dim d As frmDialog = forms.OfType(Of frmDialog).FirstOrDefault()
                Dim b As frmBrowse = forms.OfType(Of frmBrowse).FirstOrDefault()
                ' A message box is handled before the browser, so a message shown over frmBrowse
                ' is answered first.
                If d IsNot Nothing Then
                    seen.Add(d.lblInfo.Text)
                    ' Presses YES when that button is shown, otherwise OK; NO is never chosen.
                    If d.btn2.Visible Then d.btn2.PerformClick() Else d.btn0.PerformClick()
                ElseIf b IsNot Nothing AndAlso onBrowse IsNot Nothing AndAlso Not bBrowsing Then
                    ' onBrowse can open nested modal loops that raise Idle again; the flag keeps
                    ' the same frmBrowse from being handed over twice, while message boxes are
                    ' still answered.
                    bBrowsing = True
                    onBrowse(b)
                    bBrowsing = False
                End If
            End Sub
        AddHandler Application.Idle, idle
        Try
            action()
        Finally
            ' Removed even when the action throws, so later tests do not have their dialogs
            ' clicked by a stale handler.
            RemoveHandler Application.Idle, idle
        End Try
        Return seen
    End Function

    Private Shared Function Query(ByVal sDb As String, ByVal sSQL As String) As Object
        ' Always reads the v7 folder's databases. ExecuteScalar gives Nothing when no row matches
        ' and DBNull for a null column, which is why callers write If(..., "").ToString() to turn
        ' either into "".
        Dim cn As New SqlCeConnection("Data Source=" & sV7 & "\Databases\" & sDb & ".sdf")
        cn.Open()
        Try
            Return New SqlCeCommand(sSQL, cn).ExecuteScalar()
        Finally
            cn.Close()
        End Try
    End Function

    Private Shared Sub NoErrors()
        Dim sError As String = Path.Combine(sV7, "error.txt")
        ' The failure message is the log's own text, so a failing test shows what the program
        ' logged.
        Assert.False(File.Exists(sError), If(File.Exists(sError), File.ReadAllText(sError), ""))
    End Sub

    <Fact>
    Public Sub StartOpensHelpPageInsideMainForm()
        Start()
        Try
            Assert.Contains("CameoStyles.sdf", modGlobals.gsStylesData)
            Assert.Equal("Metropolis", modStructures.udtGlobal.SkinName)
            Assert.Same(Forms.frmMain, Forms.frmHelp.MdiParent)
            Assert.True(Forms.frmHelp.Visible)
            Assert.Contains("Cameo v7 Upgrade Wizard", File.ReadAllText(Path.Combine(sV7, "Contents", "HTML", "Help.htm")))
            NoErrors()
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub HelpPageNextOpensUpgradePageWithV6Folder()
        Start()
        Try
            ' Each page change is followed by DoEvents so the new page's load and show messages
            ' run before the checks.
            Forms.frmHelp.btnNext.PerformClick()
            Application.DoEvents()
            Assert.Same(Forms.frmMain, Forms.frmUpgrade.MdiParent)
            Assert.Equal(sV6, Forms.frmUpgrade.txtFolder.Text)
            Assert.True(modGlobals.gbCameo6)
            NoErrors()
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub BrowseTakesOnlyTheV6Folder()
        Start()
        Try
            Forms.frmHelp.btnNext.PerformClick()
            Forms.frmUpgrade.txtFolder.Text = ""
            Dim iTry As Integer = 0
            Dim seen As List(Of String) = Answering(
                Sub() Forms.frmUpgrade.btnBrowse.PerformClick(),
                Sub(b)
                    ' The browser opens twice: the first choice is refused with the message
                    ' asserted below, and the test expects the browser to come back for a second
                    ' try.
                    iTry += 1
                    If iTry = 1 Then
                        ' The folder first listed is not the v6 one.
                        b.TreeView.SelectedNode = b.TreeView.Nodes(0)
                    Else
                        ' As a user would: My Computer, then each folder down to the v6 folder.
                        Dim nodes As TreeNodeCollection = b.TreeView.Nodes(2).Nodes
                        ' The path is rebuilt one folder at a time and matched against node tags,
                        ' so tags must hold full paths. For "/tmp/a.v6" the split gives "", "tmp"
                        ' and "a.v6". The empty part leaves "/" and selects the root node tagged
                        ' "/", then "/tmp", then "/tmp/a.v6", each search going into the children
                        ' of the node just selected.
                        Dim sPath As String = "/"
                        For Each sPart As String In sV6.Split("/"c)
                            If sPart <> "" Then sPath = Path.Combine(sPath, sPart)
                            Dim n As TreeNode = nodes.Cast(Of TreeNode).First(Function(x) CStr(x.Tag) = sPath)
                            b.TreeView.SelectedNode = n
                            nodes = n.Nodes
                        Next
                    End If
                    b.btnOk.PerformClick()
                End Sub)
            ' Exactly one message, the refusal of the first folder, so the second choice was taken
            ' without any complaint.
            Assert.Equal({"The Cameo v6 files are not located in this folder.  Please browse to the location of the Cameo v6 files."}, seen)
            Assert.Equal(sV6, Forms.frmUpgrade.txtFolder.Text)
            ' CanSelect is true only when the button is both visible and enabled.
            Assert.True(Forms.frmUpgrade.btnUpgrade.CanSelect)
            NoErrors()
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub UpgradeCarriesV6DataIntoV7()
        Start()
        Try
            ' The fresh folder must already have BackUp, or Directory.Delete throws; removing it
            ' makes the later File.Exists check prove that this upgrade wrote the backup.
            Directory.Delete(Path.Combine(sV7, "BackUp"), True)
            Forms.frmHelp.btnNext.PerformClick()
            Dim seen As List(Of String) = Answering(Sub() Forms.frmUpgrade.btnUpgrade.PerformClick())

            ' The question and the closing message; any error message would come between them.
            Assert.True(seen.Count = 2, String.Join(vbLf, seen))
            ' With exactly two messages, the second is the closing one; its text is checked only
            ' by its opening sentence.
            Assert.StartsWith("The upgrade to Cameo v7 has been completed.", seen(1))
            Assert.True(File.Exists(Path.Combine(sV7, "BackUp", "Databases", "CameoStyles.sdf")))
            Assert.Equal("Six Co", Query("CameoStyles", "SELECT Company FROM CompanyInfo WHERE ID = 0"))
            Assert.Equal("Verdana", Query("CameoStyles", "SELECT FontName FROM PDSSettings WHERE ID = 0"))
            Assert.Equal(2.5, CDbl(Query("CameoStyles", "SELECT TextHeight FROM MTFSettings WHERE ID = 0")))
            Assert.Equal(0.5, CDbl(Query("CameoStyles", "SELECT SeamAll FROM PDSSettings WHERE ID = 0")))
            Assert.Equal("555-0107", Query("CameoStyles", "SELECT Phone FROM Clients WHERE LastName = 'Lee'"))
            Assert.Equal(36.5, CDbl(Query("CameoStyles", "SELECT Chest FROM Charts WHERE ChartName = 'Ann Lee'")))
            Assert.Equal("Wrist", Query("CameoStyles", "SELECT Meas1Text FROM OptionalData WHERE ChartName = 'Ann Lee'"))
            Assert.Equal("Front,Back,", Query("CameoStyles", "SELECT PieceNames FROM Styles WHERE StyleNum = 'S100'"))
            Assert.Equal("Cut", Query("CameoStyles", "SELECT Milestone0 FROM StyleSchedules WHERE StyleNum = 'S100'"))
            Assert.Equal("S100,S200,", Query("CameoStyles", "SELECT StylesList FROM Layouts WHERE LayoutName = 'L1'"))
            Assert.Equal(90, CInt(Query("CameoStyles", "SELECT RotateAngle FROM LayoutSettings WHERE ID = 0")))
            Assert.Equal(3.25, CDbl(Query("CameoLibStyles", "SELECT FNeckDepth FROM StyleSettings WHERE StyleName = 'Tunic A'")))
            Assert.Equal("Shawl", Query("CameoLibStyles", "SELECT Collar FROM StyleText WHERE StyleName = 'Tunic A'"))
            Assert.Equal(0.625, CDbl(Query("CameoLibStyles", "SELECT Seams FROM Defaults WHERE ChartName = 'Ann Lee'")))
            Assert.Equal(70, CInt(Query("CameoPhotos", "SELECT length(Image1Data) FROM StylePhotos WHERE StyleName = 'Tunic A'")))
            Assert.Equal(70, CInt(Query("CameoPhotos", "SELECT length(Image1Data) FROM ChartPhotos WHERE ChartName = 'Ann Lee'")))
            Assert.True(File.Exists(Path.Combine(sV7, "Patterns", "Women", "S100.txt")))
            Assert.True(File.Exists(Path.Combine(sV7, "TechDrawings", "S100.txt")))
            Assert.True(CBool(Query("CameoStyles", "SELECT Upgraded FROM Settings WHERE ID = 0")))
            Assert.True(Forms.frmUpgrade.btnDone.CanSelect)
            NoErrors()
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub HelpFromUpgradePageShowsHelpAgain()
        Start()
        Try
            Forms.frmHelp.btnNext.PerformClick()
            Forms.frmUpgrade.btnHelp.PerformClick()
            Application.DoEvents()
            Assert.True(Forms.frmHelp.Visible)
            Assert.True(Forms.frmUpgrade.Visible)
            NoErrors()
        Finally
            Finish()
        End Try
    End Sub

    <Theory>
    <InlineData("1.041", False)>
    <InlineData("1.042", True)>
    <InlineData("1.04", False)>
    Public Sub VersionCheckRefusesOnlyANewerV6(ByVal sVersion As String, ByVal bRefused As Boolean)
        ' Each version gets its own folder under sV7 & ".versions", and only the previous-version
        ' path is put back afterwards.
        Dim sPrev As String = modGlobals.gsCameoPrevPath
        ' A version.txt that cannot be read is logged to error.txt, so these folders stay apart.
        modGlobals.gsSystemPath = Path.Combine(sV7 & ".versions", sVersion)
        modGlobals.gsCameoPrevPath = modGlobals.gsSystemPath
        Directory.CreateDirectory(modGlobals.gsCameoPrevPath)
        File.WriteAllText(Path.Combine(modGlobals.gsCameoPrevPath, "version.txt"), sVersion)
        Try
            Assert.Equal(bRefused, modVersion.CheckForCameo6Update())
        Finally
            modGlobals.gsCameoPrevPath = sPrev
        End Try
    End Sub

    <Fact>
    Public Sub LayoutListsSplitPerStyleByTheirCounts()
        ' Runs without Start on the shared v7 folder; the results are read from the layout globals
        ' that LoadLayouts leaves filled after its last read.
        modGlobals.gsSystemPath = sV7
        modGlobals.gsStylesData = "Data Source=" & sV7 & "\Databases\CameoStyles.sdf"
        Dim seen As List(Of String) = Answering(Sub() modLoadLayouts.LoadLayouts("Data Source=" & sV6 & "\Databases\CameoStyles.sdf"))

        Assert.Empty(seen)
        ' StyleCount 2: the lists are read into slots 0 and 1.
        Assert.Equal({"S100", "S200"}, modStructures.udtLayout.StylesList.Take(2))
        Assert.Equal({1, 2}, modStructures.udtLayout.ModuleList.Take(2))
        Assert.Equal({"8", "10"}, modStructures.udtLayout.SizesList.Take(2))
        ' ClientCount 1,2 splits "Ann Lee,Bo,Cy," as one client for the first style and two for the second.
        Assert.Equal("Ann Lee", modGlobals.gsClientList(0, 0))
        Assert.Equal("Bo", modGlobals.gsClientList(1, 0))
        Assert.Equal("Cy", modGlobals.gsClientList(1, 1))
        Assert.True(modGlobals.gbPatternList(0, 0))
        Assert.False(modGlobals.gbPatternList(0, 1))
        Assert.True(modGlobals.gbPatternList(1, 0))
        Assert.Equal(4, modGlobals.giSizesQty(1, 0))
    End Sub

    ''' <summary>A copy of the v6 CameoStyles database with the given rows added; returns its connection string.</summary>
    Private Shared Function V6StylesWith(ByVal sName As String, ParamArray sInserts() As String) As String
        ' The copy lies beside the v6 folder as sV6 & "." & sName & ".sdf". It is overwritten on
        ' each call, so a name used twice starts again from the plain v6 database.
        Dim sFile As String = sV6 & "." & sName & ".sdf"
        File.Copy(Path.Combine(sV6, "Databases", "CameoStyles.sdf"), sFile, True)
        Dim cn As New SqlCeConnection("Data Source=" & sFile)
        cn.Open()
        ' Each insert is run as one separate command, with no transaction around them.
        For Each sSQL As String In sInserts
            Call New SqlCeCommand(sSQL, cn).ExecuteNonQuery()
        Next
        cn.Close()
        Return "Data Source=" & sFile
    End Function

    <Fact>
    Public Sub ChartPhotosKeepEachChartsOwnPhoto()
        modGlobals.gsSystemPath = sV7
        modGlobals.gsCameoPrevPath = sV6
        modGlobals.gsPhotosData = "Data Source=" & sV7 & "\Databases\CameoPhotos.sdf"
        Dim sSource As String = V6StylesWith("charts",
            "INSERT INTO Charts (ChartName, BodyType, ChartType, Photo1) VALUES ('Cy Moe', 0, 1, 'PHOTO1.PNG')",
            "INSERT INTO Charts (ChartName, BodyType, ChartType) VALUES ('Di Moe', 0, 1)")

        ' Reads the charts from the copy and writes their photos into the v7 CameoPhotos database
        ' set through gsPhotosData just above.
        modChartsPhotosUpdate.ChartsPhotosUpdate(sSource)

        Assert.Equal(70, CInt(Query("CameoPhotos", "SELECT length(Image1Data) FROM ChartPhotos WHERE ChartName = 'Cy Moe'")))
        ' Di Moe has no photo, so no photo row is made for it.
        Assert.Equal(0, CInt(Query("CameoPhotos", "SELECT COUNT(*) FROM ChartPhotos WHERE ChartName = 'Di Moe'")))
    End Sub

    <Fact>
    Public Sub StylesKeepEachStylesOwnValues()
        modGlobals.gsSystemPath = sV7
        modGlobals.gsStylesData = "Data Source=" & sV7 & "\Databases\CameoStyles.sdf"
        Dim sSource As String = V6StylesWith("styles",
            "INSERT INTO Styles (StyleNum, BodyType, StyleName, Season, Description) VALUES ('S300', 0, 'Vest', 'Fall 2019', 'Lined')",
            "INSERT INTO Styles (StyleNum, BodyType, StyleName) VALUES ('S400', 0, 'Cape')")

        ' An empty list means the load finished without showing any message box.
        Dim seen As List(Of String) = Answering(Sub() modLoadStyles.LoadStyles(sSource))

        Assert.Empty(seen)
        Assert.Equal("Lined", Query("CameoStyles", "SELECT Description FROM Styles WHERE StyleNum = 'S300'"))
        ' S400 has no season or description of its own.
        Assert.Equal("", If(Query("CameoStyles", "SELECT Season FROM Styles WHERE StyleNum = 'S400'"), "").ToString())
        Assert.Equal("", If(Query("CameoStyles", "SELECT Description FROM Styles WHERE StyleNum = 'S400'"), "").ToString())
    End Sub

    <Fact>
    Public Sub LayoutsKeepEachLayoutsOwnValues()
        modGlobals.gsSystemPath = sV7
        modGlobals.gsStylesData = "Data Source=" & sV7 & "\Databases\CameoStyles.sdf"
        Dim sSource As String = V6StylesWith("layouts",
            "INSERT INTO Layouts (LayoutName, BodyType, StyleCount, StylesList, ModulesList, ClientCount, ClientsList, Notes) VALUES ('L2', 0, 1, 'S100,', '5,', '1,', 'Ann Lee,', 'Lined')",
            "INSERT INTO Layouts (LayoutName, BodyType, StyleCount, StylesList, ModulesList) VALUES ('L3', 0, 1, 'S200,', '4,')")

        Dim seen As List(Of String) = Answering(Sub() modLoadLayouts.LoadLayouts(sSource))

        Assert.Empty(seen)
        Assert.Equal("Lined", Query("CameoStyles", "SELECT Notes FROM Layouts WHERE LayoutName = 'L2'"))
        ' L3 has no notes and no clients of its own.
        Assert.Equal("", If(Query("CameoStyles", "SELECT Notes FROM Layouts WHERE LayoutName = 'L3'"), "").ToString())
        ' A layout without clients still gets a count list, "0," for its single style, while its
        ' client list stays empty.
        Assert.Equal("0,", Query("CameoStyles", "SELECT ClientCount FROM Layouts WHERE LayoutName = 'L3'"))
        Assert.Equal("", If(Query("CameoStyles", "SELECT ClientsList FROM Layouts WHERE LayoutName = 'L3'"), "").ToString())
    End Sub

    <Fact>
    Public Sub LayoutSizesKeepASlotForAStyleWithoutSizes()
        modGlobals.gsSystemPath = sV7
        modGlobals.gsStylesData = "Data Source=" & sV7 & "\Databases\CameoStyles.sdf"
        Dim sSource As String = V6StylesWith("sizes",
            "INSERT INTO Layouts (LayoutName, BodyType, StyleCount, StylesList, ModulesList, SizesList) VALUES ('L4', 0, 3, 'S100,S200,S300,', '4,5,4,', '8,,10,')")

        Dim seen As List(Of String) = Answering(Sub() modLoadLayouts.LoadLayouts(sSource))

        Assert.Empty(seen)
        ' The second style, a client one, has no size range; the third keeps its own slot.
        Assert.Equal("8,,10,", Query("CameoStyles", "SELECT SizesList FROM Layouts WHERE LayoutName = 'L4'"))
    End Sub

End Class
