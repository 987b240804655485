' Shows a help window whose tab pages each pair a tree with an embedded web browser, loading HTML
' pages from folders under gsSystemPath. On load it restores the saved size and position, resets
' the Contents, Learning and Videos filter records to show everything, builds every tree, narrows
' the filters to the current module and points each browser at its start page. Tree selections
' write the shared fields sHelpItem, sModule, sArticleName and sArticleSelected, which the page
' generators, the RTF view and the Print button then read. Filter combos clear their record, set
' one flag and rebuild their tree. bIsLoading keeps the selection and toggle handlers idle while
' the form is being set up.
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.About
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Utils
Imports DevExpress.Utils
Imports CADEngineCameo
Imports System.IO

Public Class frmHelp
    Dim sNodeText$ = ""
    Dim sDictItem$ = ""
    ''' <summary>
    ''' Topic text handed to GenerateIndexHelpHTML together with sModule; set by the Contents and
    ''' Index trees and by tab changes, and kept between selections.
    ''' </summary>
    Dim sHelpItem$ = ""
    ''' <summary>
    ''' True only while frmHelp_Load runs (cleared in its Finally); every AfterSelect handler and
    ''' both toggle handlers do nothing while it is set.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    ''' <summary>
    ''' Module tag from the selected node. A node with no Tag leaves the previous value in place, so
    ''' an untagged topic is generated under whichever module was chosen last.
    ''' </summary>
    Dim sModule$ = ""
    Dim sMsg$ = ""
    Dim iResponse As Integer = 0
    Dim iMovieIndex As Integer = -1
    ''' <summary>
    ''' Text of the last chosen article, lesson or class node; it becomes the footer title when the
    ''' page is paginated for the RTF view and for printing.
    ''' </summary>
    Dim sArticleSelected$ = ""
    Dim bDoNotExpand As Boolean = False
    ''' <summary>
    ''' Flipped by chkWMP and passed to GetVideoName on each video selection.
    ''' </summary>
    Dim bFullScreenMode As Boolean = False
    ''' <summary>
    ''' Flipped by chkBrowser; while true, choosing an article, lesson or class also opens that file
    ''' through the shell.
    ''' </summary>
    Dim bBrowserMode As Boolean = False
    Dim sHTMLName As String = ""
    ''' <summary>
    ''' Full path of the page last shown on the Learning, Classes or Articles tab (a start page or a
    ''' chosen item); the Print button and the RTF tab reload from it.
    ''' </summary>
    Dim sArticleName$ = ""
    Dim sMovieName As String = ""
    Dim sGlossaryHTML$ = ""
    ''' <summary>
    ''' Folder paths are built from gsSystemPath when the form is created and end in a backslash, so
    ''' a file name can be appended directly, e.g. sArticlePath &amp; "articles.htm".
    ''' </summary>
    Dim sHelpCenterPath$ = gsSystemPath & "\Help\HelpCenter\"
    Dim sArticlePath$ = gsSystemPath & "\Help\Articles\"
    Dim sClassesPath$ = gsSystemPath & "\Help\Classes\"
    Dim sTutorialsPath$ = gsSystemPath & "\Help\Learning\"
    ''' <summary>
    ''' Page the Settings tab navigates to after GenerateSettingsHTML runs.
    ''' </summary>
    Dim sSettingsHTML$ = gsSystemPath & "\Contents\HTML\Settings.htm"
    ''' <summary>
    ''' Records which tab is showing so the Print handler knows whether sArticleName belongs to a
    ''' printable page.
    ''' </summary>
    Dim iTabSelected As Integer = 0

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Set first so that selection events raised while the trees are filled and expanded
            ' return early instead of generating pages.
            bIsLoading = True
            ' Global flag marking the help window as open; the close and Done paths clear it.
            gbShowHelp = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Rebuilds the saved size and point from the four stored numbers before they are
            ' applied.
            udtGlobal.formHelpSize = New Size(udtGlobal.formHelpWidth, udtGlobal.formHelpHeight)
            udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

            ' X and Y both zero means no position was saved, so the form keeps its default
            ' location. Any other pair is applied, e.g. X = 0, Y = 300 moves the form.
            If udtGlobal.formHelpX = 0 And udtGlobal.formHelpY = 0 Then
            Else
                Me.Location = udtGlobal.formHelpPt
            End If

            Me.Size = udtGlobal.formHelpSize

            ' Limits the window to small screens by fixed thresholds rather than the saved size: a
            ' display 1024 wide gives a width of 924, while a display 1280 wide keeps the saved
            ' width.
            If udtDisplay.Width < 1200 Then
                Me.Width = udtDisplay.Width - 100
            End If

            If udtDisplay.Height < 825 Then
                Me.Height = udtDisplay.Height - 100
            End If

            ' All three filter records start with All set, so the first tree builds list every
            ' entry before the module-specific combo text below is applied.
            With udtLearning
                .All = True
            End With

            With udtContents
                .All = True
            End With

            With udtVideos
                .All = True
            End With
            ' Control arrays and combo lists are loaded before the trees are built and before the
            ' combo texts are assigned further down.
            Call LoadHelpControlArrays()
            Call LoadLearningCombos()

            Call LoadContentsCombo()
            Call LoadVideosCombo()

            Call SetContentsHelpTree()

            ' The Index tree depends on the module: 1 gets the pattern-design index, 4 to 8 and 11
            ' the library index, every other value the general index.
            Select Case udtGlobal.CameoModule
                Case 1
                    Call SetPDSIndexTree()
                Case 4, 5, 6, 7, 8, 11
                    Call SetLibraryIndexTree()
                Case Else
                    Call SetIndexTree()
            End Select

            Call SetArticlesTree()
            Call SetVideosHelpTree()
            Call SetLearningTree()
            Call SetClassesTree()
            Call SetStyleSettingsTree()

            ' Only these five trees follow the HelpExpand setting; the Classes and Settings trees
            ' keep their default state.
            If udtGlobal.HelpExpand Then
                tvContents.ExpandAll()
            End If

            If udtGlobal.HelpExpand Then
                tvIndex.ExpandAll()
            End If

            If udtGlobal.HelpExpand Then
                tvLearning.ExpandAll()
            End If

            If udtGlobal.HelpExpand Then
                tvVideos.ExpandAll()
            End If

            If udtGlobal.HelpExpand Then
                tvArticles.ExpandAll()
            End If

            ' Defaults first, then the module overrides them; a module with no case, such as 0,
            ' keeps the View All texts. These strings must match the Case labels in the combo
            ' handlers exactly, or no filter flag is set.
            cmbLearning.Text = "View All Lessons"
            cmbContents.Text = "View All Topics"
            cmbVideos.Text = "View All Videos"

            Select Case udtGlobal.CameoModule
                Case 1
                    cmbContents.Text = "View Pattern Design"
                    cmbLearning.Text = "View Pattern Design"
                    cmbVideos.Text = "View Pattern Design"
                Case 2
                    cmbContents.Text = "View Made to Fit"
                    cmbLearning.Text = "View Made to Fit"
                    cmbVideos.Text = "View Made to Fit"
                Case 3
                    cmbContents.Text = "View Grading"
                    cmbLearning.Text = "View Grading"
                    cmbVideos.Text = "View Grading"
                Case 10
                    cmbContents.Text = "View Marker Layout"
                    cmbLearning.Text = "View Marker Layout"
                    cmbVideos.Text = "View Marker Layout"
                Case 9
                    cmbContents.Text = "View Line for Line"
                    cmbLearning.Text = "View Line for Line"
                    cmbVideos.Text = "View Line for Line"
                Case 4, 5, 6, 7, 8, 11
                    cmbContents.Text = "View Pattern Libraries"
                    cmbLearning.Text = "View Pattern Libraries"
                    cmbVideos.Text = "View Pattern Libraries"
            End Select

            ' sModule and sHelpItem are still empty here, so the Contents browser starts on the
            ' page generated for an empty topic; it reads the result through gsHelpHTML and skips
            ' navigation if that file is absent.
            Call GenerateIndexHelpHTML(sModule, sHelpItem)

            If File.Exists(gsHelpHTML) Then
                webContents.Navigate(gsHelpHTML)
            End If

            ' Each start page is opened only if its file exists; a missing file leaves that
            ' browser blank without raising an error.
            sHTMLName = sHelpCenterPath & "index.htm"
            If File.Exists(sHTMLName) Then
                webIndex.Navigate(sHTMLName)
            End If

            sArticleName = sArticlePath & "articles.htm"
            If File.Exists(sArticleName) Then
                webArticles.Navigate(sArticleName)
            End If

            sHTMLName = sTutorialsPath & "learning.htm"
            If File.Exists(sHTMLName) Then
                webLearning.Navigate(sHTMLName)
            End If

            sHTMLName = sClassesPath & "classes.htm"
            If File.Exists(sHTMLName) Then
                webClasses.Navigate(sHTMLName)
            End If

            sHTMLName = sHelpCenterPath & "helpcenter.htm"
            If File.Exists(sHTMLName) Then
                webCenter.Navigate(sHTMLName)
            End If

        Catch ex As Exception
            ' The handler's own name is found through reflection and passed to GeneralError with
            ' the exception.
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        Finally
            ' Runs even after an exception, so the selection handlers are never left switched off.
            bIsLoading = False
        End Try

    End Sub

    Private Sub frmHelp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Clears the open flag and releases the browser controls before the form itself is
        ' disposed.
        gbShowHelp = False
        webContents.Dispose()
        webIndex.Dispose()
        webLearning.Dispose()
        webArticles.Dispose()
        webClasses.Dispose()
        Me.Dispose()

    End Sub

    Private Sub frmHelp_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' Places this form at half the size difference between it and frmMain. Example: help 1200 wide
    ''' and main 1000 wide gives 200, halved to 100. CInt rounds halves to even, so a difference of
    ''' 201 gives 100 and 203 gives 102.
    ''' </summary>
    Private Sub CenterMainPanel()

        Dim iHDiff As Integer = 0
        Dim iVDiff As Integer = 0
        Dim ptCenter As Point
        iHDiff = Me.Width - frmMain.Width
        iVDiff = Me.Height - frmMain.Height
        iHDiff = CInt(iHDiff / 2)
        iVDiff = CInt(iVDiff / 2)

        ptCenter = New Point(iHDiff, iVDiff)
        Me.Location = ptCenter

    End Sub

    ''' <summary>
    ''' Each guide button opens its PDF with the shell's default handler only when the file exists;
    ''' otherwise the click does nothing and shows no message.
    ''' </summary>
    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles tbSettingsGuide.ItemClick

        If File.Exists(gsSystemPath & "\Help\CameoStyleSettings.pdf") Then
            Process.Start(gsSystemPath & "\Help\CameoStyleSettings.pdf")
        End If

    End Sub

    Private Sub btnMeasure_ItemClick(sender As Object, e As EventArgs) Handles tbMeasureGuide.ItemClick

        If File.Exists(gsSystemPath & "\Help\CameoFitGuide.pdf") Then
            Process.Start(gsSystemPath & "\Help\CameoFitGuide.pdf")
        End If

    End Sub

    Private Sub btnHelpGuide_Click(sender As Object, e As EventArgs) Handles tbHelpGuide.ItemClick

        If File.Exists(gsSystemPath & "\Help\Cameo7Help.pdf") Then
            Process.Start(gsSystemPath & "\Help\Cameo7Help.pdf")
        End If

    End Sub

    Private Sub btnEUlA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEUlA.ItemClick

        If File.Exists(gsSystemPath & "\Help\cameoeula.pdf") Then
            Process.Start(gsSystemPath & "\Help\cameoeula.pdf")
        End If

    End Sub

    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles tbDone.ItemClick

        ' Stores the current size and both forms of the location in udtGlobal, which is what
        ' frmHelp_Load reads next time; UpdateConfigSettings runs after these assignments so it
        ' sees the new values.
        udtGlobal.formHelpWidth = Me.Width
        udtGlobal.formHelpHeight = Me.Height

        udtGlobal.formHelpPt.X = Me.Location.X
        udtGlobal.formHelpPt.Y = Me.Location.Y
        udtGlobal.formHelpX = Me.Location.X
        udtGlobal.formHelpY = Me.Location.Y

        Call UpdateConfigSettings()

        ' Clears the open flag and gsHelpFlag, then disposes the form directly instead of closing
        ' it.
        gbShowHelp = False
        gsHelpFlag = ""
        webContents.Dispose()
        webIndex.Dispose()
        webArticles.Dispose()
        Dispose()

    End Sub

    Private Sub chkWMP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles chkWMP.ItemClick

        ' Toggles rather than reading the check state, so the field follows the box only because
        ' both start unchecked and no click is counted during load.
        If Not bIsLoading Then
            bFullScreenMode = Not bFullScreenMode
        End If

    End Sub

    Private Sub chkBrowser_ItemClick(sender As Object, e As ItemClickEventArgs) Handles chkBrowser.ItemClick

        If Not bIsLoading Then
            bBrowserMode = Not bBrowserMode
        End If

    End Sub

    Private Sub cmbContents_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbContents.SelectedIndexChanged

        Try
            ' Every flag is cleared first so that at most one is true after the Select; a text
            ' with no matching Case leaves all flags false.
            udtContents.All = False
            udtContents.GRD = False
            udtContents.BRITELOR = False
            udtContents.LYT = False

            udtContents.Libraries = False
            udtContents.Meas = False
            udtContents.MTF = False
            udtContents.PDS = False
            udtContents.Print = False
            udtContents.Specs = False

            udtContents.StyleMgr = False
            udtContents.SysMgr = False

            Select Case cmbContents.Text
                Case "View All Topics"
                    udtContents.All = True

                Case "View System Manager"
                    udtContents.SysMgr = True
                Case "View Style Manager"
                    udtContents.StyleMgr = True

                Case "View Pattern Design"
                    udtContents.PDS = True
                Case "View Made to Fit"
                    udtContents.MTF = True
                Case "View Grading"
                    udtContents.GRD = True
                Case "View Marker Layout"
                    udtContents.LYT = True
                Case "View Specifications"
                    udtContents.Specs = True
                Case "View Line for Line"
                    udtContents.BRITELOR = True


                Case "View Pattern Libraries"
                    udtContents.Libraries = True
                Case "View Measurements"
                    udtContents.Meas = True
                Case "View Printing"
                    udtContents.Print = True
            End Select

            ' Rebuilds the tree from the new flags. Selecting the first node fires
            ' tvContents_AfterSelect, which shows that topic. An empty tree makes Nodes(0) throw,
            ' and the Catch handles it.
            tvContents.Nodes.Clear()
            Call SetContentsHelpTree()
            tvContents.ExpandAll()
            If tvContents.Nodes(0) IsNot Nothing Then
                tvContents.SelectedNode = tvContents.Nodes(0)
            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvContents_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvContents.AfterSelect

        Try
            ' Node text becomes the topic; the Tag, when present, becomes the module. Both go to
            ' GenerateIndexHelpHTML, and the page is shown only if gsHelpHTML exists afterwards.
            If Not bIsLoading Then
                sHelpItem = tvContents.SelectedNode.Text.ToString
                If e.Node.Tag IsNot Nothing Then
                    sModule = e.Node.Tag.ToString
                End If
                Call GenerateIndexHelpHTML(sModule, sHelpItem)
                If File.Exists(gsHelpHTML) Then
                    webContents.Navigate(gsHelpHTML)
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvIndex_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvIndex.AfterSelect

        Try
            If Not bIsLoading Then
                ' Same flow as the Contents tree, but the generated page goes to the Index
                ' browser.
                sHelpItem = tvIndex.SelectedNode.Text.ToString
                If e.Node.Tag IsNot Nothing Then
                    sModule = e.Node.Tag.ToString
                End If
                Call GenerateIndexHelpHTML(sModule, sHelpItem)
                If File.Exists(gsHelpHTML) Then
                    webIndex.Navigate(gsHelpHTML)
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvSettings_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvSettings.AfterSelect

        Try
            If Not bIsLoading Then
                ' Node text is the settings entry to render. A missing output file shows a blank
                ' page so the previous entry does not stay on screen.
                sDictItem = tvSettings.SelectedNode.Text
                Call GenerateSettingsHTML(sDictItem)
                If File.Exists(sSettingsHTML) Then
                    webSettings.Navigate(sSettingsHTML)
                Else
                    webSettings.Navigate("about:blank")
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvArticles_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvArticles.AfterSelect

        Try
            If Not bIsLoading Then
                ' GetArticleName maps the node text to a file name under the Articles folder.
                ' Nothing happens unless that file exists.
                sArticleSelected = tvArticles.SelectedNode.Text
                sArticleName = sArticlePath & GetArticleName(sArticleSelected)
                If File.Exists(sArticleName) Then
                    webArticles.Navigate(sArticleName)
                    If bBrowserMode Then
                        Process.Start(sArticleName)
                    End If

                    ' The same file goes into the RTF document: load, then page style, then a
                    ' footer titled with the node text, so the RTF tab and Print have it ready.
                    ' Styling and the footer depend on the document already being loaded.
                    RTFLoadDocument(sArticleName)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(sArticleSelected, True)
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub cmbLearning_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLearning.SelectedIndexChanged

        ' The reset runs before the Try. This record uses Projects and Printing and has no
        ' Measurements option, so "View Measurements" matches no Case here and leaves every flag
        ' false.
        With udtLearning
            .All = False
            .SysMgr = False
            .StyleMgr = False
            .PDS = False
            .MTF = False
            .GRD = False
            .LYT = False
            .Specs = False
            .Libraries = False
            .BRITELOR = False
            .BRITELOR = False
            .Projects = False
            .Printing = False
        End With

        Try
            Select Case cmbLearning.Text
                Case "View All Lessons"
                    udtLearning.All = True

                Case "View System Manager"
                    udtLearning.SysMgr = True
                Case "View Style Manager"
                    udtLearning.StyleMgr = True

                Case "View Pattern Design"
                    udtLearning.PDS = True
                Case "View Made to Fit"
                    udtLearning.MTF = True
                Case "View Grading"
                    udtLearning.GRD = True
                Case "View Marker Layout"
                    udtLearning.LYT = True
                Case "View Specifications"
                    udtLearning.Specs = True
                Case "View Line for Line"
                    udtLearning.BRITELOR = True


                Case "View Pattern Libraries"
                    udtLearning.Libraries = True
                Case "View Projects"
                    udtLearning.Projects = True
                Case "View Printing"
                    udtLearning.Printing = True
            End Select

            ' Rebuilds and expands the lesson tree from the new flags. Unlike the Contents and
            ' Videos combos, it selects no node afterwards.
            tvLearning.Nodes.Clear()
            Call SetLearningTree()
            tvLearning.ExpandAll()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvLearning_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvLearning.AfterSelect

        Try
            If Not bIsLoading Then
                ' Same flow as the Articles tree but resolved with GetLearningName under the
                ' Learning folder; sModule is also taken from the node's Tag when present.
                sArticleSelected = tvLearning.SelectedNode.Text
                If e.Node.Tag IsNot Nothing Then
                    sModule = e.Node.Tag.ToString
                End If
                sArticleName = sTutorialsPath & GetLearningName(sArticleSelected)
                If File.Exists(sArticleName) Then
                    webLearning.Navigate(sArticleName)
                    If bBrowserMode Then
                        Process.Start(sArticleName)
                    End If

                    RTFLoadDocument(sArticleName)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(sArticleSelected, True)
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvClasses_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvClasses.AfterSelect

        Try
            If Not bIsLoading Then
                ' Class files are resolved with GetClassName under the Classes folder; this tree's
                ' Tag is not read, so sModule is left as it was.
                sArticleSelected = tvClasses.SelectedNode.Text
                sArticleName = sClassesPath & GetClassName(sArticleSelected)
                If File.Exists(sArticleName) Then
                    webClasses.Navigate(sArticleName)
                    If bBrowserMode Then
                        Process.Start(sArticleName)
                    End If

                    RTFLoadDocument(sArticleName)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(sArticleSelected, True)
                End If
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tvVideos_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvVideos.AfterSelect

        Try
            If Not bIsLoading Then
                ' Video pages are not shown in a browser: the node text, module tag and
                ' full-screen flag are handed to GetVideoName.
                sMovieName = tvVideos.SelectedNode.Text
                If e.Node.Tag IsNot Nothing Then
                    sModule = e.Node.Tag.ToString
                End If
                Call GetVideoName(sMovieName, sModule, bFullScreenMode)
            End If
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub cmbVideos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbVideos.SelectedIndexChanged

        ' This record has Meas, Print and Projects flags, so Measurements, Printing and Projects
        ' each have their own video filter.
        With udtVideos
            .All = False
            .SysMgr = False
            .StyleMgr = False
            .PDS = False
            .MTF = False
            .GRD = False
            .BRITELOR = False
            .Libraries = False
            .LYT = False
            .Meas = False
            .Specs = False
            .Projects = False
            .Print = False
        End With

        Try
            Select Case cmbVideos.Text
                Case "View All Videos"
                    udtVideos.All = True

                Case "View System Manager"
                    udtVideos.SysMgr = True
                Case "View Style Manager"
                    udtVideos.StyleMgr = True

                Case "View Pattern Design"
                    udtVideos.PDS = True
                Case "View Made to Fit"
                    udtVideos.MTF = True
                Case "View Grading"
                    udtVideos.GRD = True
                Case "View Marker Layout"
                    udtVideos.LYT = True
                Case "View Measurements"
                    udtVideos.Meas = True
                Case "View Specifications"
                    udtVideos.Specs = True
                Case "View Line for Line"
                    udtVideos.BRITELOR = True


                Case "View Pattern Libraries"
                    udtVideos.Libraries = True
                Case "View Printing"
                    udtVideos.Print = True
                Case "View Projects"
                    udtVideos.Projects = True
            End Select

            ' After the rebuild the first node is selected, which fires tvVideos_AfterSelect and
            ' passes that node's video to GetVideoName.
            tvVideos.Nodes.Clear()
            Call SetVideosHelpTree()
            tvVideos.ExpandAll()
            If tvVideos.Nodes(0) IsNot Nothing Then
                tvVideos.SelectedNode = tvVideos.Nodes(0)
            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub tbSupport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tbSupport.ItemClick

        ' The help form closes first, and its FormClosing handler clears the open flag and
        ' disposes it, before the support dialog opens modally.
        Me.Close()
        frmTechSupport.ShowDialog()

    End Sub

    Private Sub tabAll_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        Try
            ' Print and both toggles are disabled on every tab change and re-enabled only by the
            ' pages that use them.
            tbPrint.Enabled = False
            chkWMP.Enabled = False
            chkBrowser.Enabled = False
            ' iTabSelected stays 0 on the Center, Contents, Videos and RTF pages. The Print
            ' handler acts only when this is 4, 5 or 6.
            iTabSelected = 0
            If e.Page Is tabAll.TabPages(0) Then
                sHTMLName = sHelpCenterPath & "helpcenter.htm"
                If File.Exists(sHTMLName) Then
                    webCenter.Navigate(sHTMLName)
                End If

            ElseIf e.Page Is tabAll.TabPages(1) Then
                ' The Contents tab always restarts on the System Manager topic. Selecting the
                ' first node then fires AfterSelect, which regenerates the page from that node.
                sHelpItem = "System Manager"
                sModule = "SysMgr"
                Call GenerateIndexHelpHTML(sModule, sHelpItem)
                If File.Exists(gsHelpHTML) Then
                    webContents.Navigate(gsHelpHTML)
                End If
                tvContents.SelectedNode = tvContents.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(2) Then
                iTabSelected = 2
                ' The Index tab regenerates with an empty topic under the SysMgr module before
                ' selecting its first node.
                sHelpItem = ""
                sModule = "SysMgr"
                Call GenerateIndexHelpHTML(sModule, sHelpItem)
                If File.Exists(gsHelpHTML) Then
                    webIndex.Navigate(gsHelpHTML)
                End If
                tvIndex.SelectedNode = tvIndex.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(3) Then
                iTabSelected = 3
                sDictItem = ""
                ' Regenerates the settings page for an empty entry. A missing file leaves the
                ' previous page in place, unlike the tree handler, which blanks it.
                GenerateSettingsHTML(sDictItem)
                If File.Exists(sSettingsHTML) Then
                    webSettings.Navigate(sSettingsHTML)
                End If

            ElseIf e.Page Is tabAll.TabPages(4) Then
                iTabSelected = 4
                chkBrowser.Enabled = True
                tbPrint.Enabled = True
                ' Entering the Learning tab sets sArticleName to the start page. Until a lesson is
                ' chosen, Print and the RTF tab work on that page.
                sArticleName = gsSystemPath & "\Help\Learning\learning.htm"
                If File.Exists(sArticleName) Then
                    webLearning.Navigate(sArticleName)
                End If
                tvLearning.SelectedNode = tvLearning.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(5) Then
                iTabSelected = 5
                chkBrowser.Enabled = True
                tbPrint.Enabled = True
                sArticleName = gsSystemPath & "\Help\classes\classes.htm"
                If File.Exists(sArticleName) Then
                    webClasses.Navigate(sArticleName)
                End If
                tvClasses.SelectedNode = tvClasses.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(6) Then
                iTabSelected = 6
                chkBrowser.Enabled = True
                tbPrint.Enabled = True
                sArticleName = gsSystemPath & "\Help\Articles\articles.htm"
                If File.Exists(sArticleName) Then
                    webArticles.Navigate(sArticleName)
                End If
                tvArticles.SelectedNode = tvArticles.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(7) Then
                ' Only the full-screen toggle applies here; selecting the first node fires
                ' tvVideos_AfterSelect with that node's video.
                chkWMP.Enabled = True
                tvVideos.SelectedNode = tvVideos.Nodes(0)

            ElseIf e.Page Is tabAll.TabPages(8) Then
                tbPrint.Enabled = True
                ' Reuses whatever sArticleName last held, from any of the three article-style
                ' tabs, and reloads it into the Articles browser and the RTF document without
                ' checking that the file exists.
                webArticles.Navigate(sArticleName)
                Call RTFLoadDocument(sArticleName)
                SetRTFPageStyle()
                RTFAddPaginationFooter(sArticleSelected, True)
            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tbPrint.ItemClick

        Try
            ' Printing runs only when the program is in retail mode and the VELROVEX module is
            ' licensed. If either is false, the message is shown and nothing prints.
            If Not gbRetailMode Or Not udtModules.VELROVEX Then
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' Example: on the Classes tab after choosing a node, sArticleName is sClassesPath plus
            ' GetClassName of that node's text, and that file is reloaded, styled, given its
            ' footer and printed. Any other tab value prints nothing.
            Select Case iTabSelected
                Case 4, 5, 6
                    If File.Exists(sArticleName) Then
                        Call RTFLoadDocument(sArticleName)
                        SetRTFPageStyle()
                        RTFAddPaginationFooter(sArticleSelected, True)
                        PrintRTFDocument(True)
                    End If
            End Select

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProc, ex)
        End Try

    End Sub

End Class
