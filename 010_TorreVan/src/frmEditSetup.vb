' Lets the user pick a style from a filtered tree and then a client chart, previews that chart's
' pattern drawing in the CAD control, and passes the choice on to the edit or print forms. Load
' reads the current filters from udtGlobal and udtShow, fills the combos and builds the style tree
' through LoadViewEditStyles. Clicking a style sets udtStyle.StyleNum, opens the style and lists
' the client files for it. Choosing a client runs OpenStyle again to load that client's drawing.
' The bIsLoading flag keeps handlers from reacting while controls are filled by code, and shared
' globals such as udtStyle, gsClientNames and gActiveCAD hold the selection after this form is
' disposed.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports System.IO
Imports CADEngine.NET

Public Class frmEditSetup
    Dim sMsg As String = ""
    Dim iResponse As Integer = Nothing
    ''' <summary>
    ''' True while Load or GetClientFiles fills controls, so changes made in code to combo text or
    ''' list selection do not start reloads or OpenStyle.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    ''' <summary>
    ''' Nodx and RootNode are scratch nodes that SetPatternTree reuses for every piece.
    ''' </summary>
    Dim Nodx As System.Windows.Forms.TreeNode
    Dim RootNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Being a field, this keeps the previous piece's text when a BodySide code is not 0, 1 or 2.
    ''' </summary>
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmViewSetup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadViewSetupArrays()
            ' Makes this form's CAD control the global drawing target, which the handlers and
            ' OpenStyle use, so this must run before any drawing call.
            gActiveCAD = CAD1

            ' Body type code 1 means Men, 2 means Children, and any other value means Women; the
            ' garment list loaded matches the code.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                    LoadMenGarmentCombo()
                Case 2
                    cboShowBodyType.Text = "Children"
                    LoadChildrenGarmentCombo()
                Case Else
                    cboShowBodyType.Text = "Women"
                    LoadWomenGarmentCombo()
            End Select

            udtShow.ShowBodyType = udtGlobal.BodyType
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"

            udtShow.ShowSeason = "All"
            udtShow.ShowGarmentType = "All"

            LoadViewSetupArrays()
            LoadShowSeasonCombo()
            LoadShowViewCombo()

            giPatternType = 1

            LoadViewEditStyles(giPatternType)

            ' Sets the control up as a preview only, with no focus grab, construction points or
            ' scroll bars.
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetPreviewMode(True)

            chkShowDetails.Checked = udtShow.StylesExpand

            Select Case udtShow.StylesExpand
                Case False
                    Me.tvPatterns.CollapseAll()
                Case True
                    Me.tvPatterns.ExpandAll()
            End Select

            chkShowAllStyles.Checked = udtShow.ShowAllStyles

            Select Case udtShow.ShowAllStyles
                Case False
                    Me.tvStyles.CollapseAll()
                Case True
                    Me.tvStyles.ExpandAll()
            End Select

            ' Both elements start as Nothing, which VB's = treats as equal to "", so btnEdit still
            ' sees that no client has been chosen.
            ReDim gsClientNames(1)
            giPieceCounter = 0
            udtShow.ShowStylesFlag = 0

            ' Setting this also fires lstCharts_SelectedIndexChanged, which copies the empty list
            ' text into gsClientNames(0), and OpenStyle is skipped because a load is in progress.
            lstCharts.SelectedIndex = -1
            udtStyle.StyleNum = ""
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Cleared even when setup fails, so the handlers are not left disabled for good.
            bIsLoading = False
        End Try
    End Sub

    Private Sub CAD1_Resize(sender As Object, e As System.EventArgs) Handles CAD1.Resize
        ' Fits the drawing to the new control size, except while frmMain is minimized.
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub

    ''' <summary>
    ''' The item order matters: cboShowView_SelectedIndexChanged treats index 1 as the date-range
    ''' choice that opens frmFilter.
    ''' </summary>
    Private Sub LoadShowViewCombo()

        cboShowView.Properties.Items.Add("Show All Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")

        cboShowView.Text = "Show All Active Styles"

    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.ItemClick
        Me.Dispose()
        ' The flag must be set before ShowForm, which uses it to pick the next form; Back and Done
        ' both return to the welcome screen.
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnEdit_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnEdit.ItemClick
        ' Both a style and a client chart are needed; the selection lives on in the globals after
        ' this form is disposed.
        If udtStyle.StyleNum = "" Or gsClientNames(0) = "" Then
            sMsg = "Please select a style and client to edit."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        Me.Dispose()
        frmEdit.MdiParent = frmMain
        frmEdit.Show()
    End Sub

    Private Sub btnPrint_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnPrint.ItemClick
        ' Printing works only in retail mode and needs a style but not a client chart.
        Select Case gbRetailMode
            Case True
                If udtStyle.StyleNum = "" Then
                    sMsg = "Please select a style to print."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                Me.Dispose()
                frmPrint.MdiParent = frmMain
                frmPrint.Show()
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
        End Select
    End Sub

    Private Sub tvStyles_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()
        tvPatterns.Nodes.Clear()
        ' Clears the client before OpenStyle, so the drawing path it builds has no client name
        ' until a chart is picked from the list that GetClientFiles fills.
        gsClientNames(0) = ""
        ' Each style node's Tag holds its style number.
        udtStyle.StyleNum = e.Node.Tag.ToString
        If udtStyle.StyleNum <> "" Then
            OpenStyle()
        End If
        udtGlobal.ModuleType = 5
        GetClientFiles()
    End Sub

    Private Sub cboShowView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowView.SelectedIndexChanged

        If bIsLoading = False Then
            udtShow.ShowView = cboShowView.SelectedIndex

            ' Index 1 opens the filter dialog modally; any other index reloads the style tree
            ' right away.
            Select Case udtShow.ShowView
                Case 1
                    frmFilter.ShowDialog()
                Case Else
                    LoadViewEditStyles(giPatternType)
            End Select

        End If

    End Sub

    Private Sub cboShowBodyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged

        If bIsLoading = False Then
            ' The combo index is stored directly as the body type code, so the item order must
            ' match the codes Load uses.
            udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
            udtGlobal.BodyType = udtShow.ShowBodyType
            tvStyles.Nodes.Clear()
            tvPatterns.Nodes.Clear()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            LoadViewEditStyles(giPatternType)
            udtStyle.StyleNum = ""
        End If

    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowGarment.SelectedIndexChanged

        If bIsLoading = False Then
            ' Stores the selected text as the filter, then clears both trees and the drawing
            ' before the styles are reloaded.
            udtShow.ShowGarmentType = Me.cboShowGarment.SelectedItem.ToString
            tvStyles.Nodes.Clear()
            tvPatterns.Nodes.Clear()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            LoadViewEditStyles(giPatternType)
        End If

    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowSeason.SelectedIndexChanged

        If bIsLoading = False Then
            udtShow.ShowSeason = Me.cboShowSeason.SelectedItem.ToString

            tvStyles.Nodes.Clear()
            tvPatterns.Nodes.Clear()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            LoadViewEditStyles(giPatternType)
        End If

    End Sub

    Private Sub OpenStyle()

        Dim sPath As String = ""

        Try

            ' Exits while a load is running, so setting selections in code never loads files.
            If bIsLoading = True Then
                Exit Sub
            End If

            ' The style, pattern and dart records must be loaded before udtStyle.PatternSheet and
            ' udtPatterns can be read.
            LoadStyleRecord()
            LoadPatternRecord()
            LoadDartTypesRecord()

            ' A style without a pattern sheet stops here, before the piece tree or the drawing is
            ' touched.
            If udtStyle.PatternSheet = False Then
                Exit Sub
            End If

            tvPatterns.Nodes.Clear()

            ' Adds one root node per piece; when NumPieces is 0 the tree stays empty and nothing
            ' is selected.
            For i As Integer = 0 To (udtPatterns.NumPieces - 1)
                SetPatternTree(i)
            Next

            If tvPatterns.Nodes.Count > 0 Then
                tvPatterns.SelectedNode = tvPatterns.Nodes(0)
            End If
            udtGlobal.ModuleType = 5
            GetPatternFilePath()
            ' For example, a gsFilePath of "D:\Charts\" and a client "ABC" give "D:\Charts\ABC"
            ' followed by gsFileExt.
            sPath = gsFilePath & gsClientNames(0) & gsFileExt
            ' Purges erased items and unused symbols, then clears and redraws, so the previous
            ' chart's geometry does not mix with the new one.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()

            ' A missing file leaves the canvas blank, and the zoom still runs.
            If File.Exists(sPath) Then
                gActiveCAD.LoadLAS(sPath)
            End If

            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike chkShowAllStyles, this does not write the setting back to udtShow.StylesExpand.
    ''' </summary>
    Private Sub chkShowDetails_Click(sender As System.Object, e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        Select Case chkShowDetails.Checked
            Case False
                Me.tvPatterns.CollapseAll()
            Case True
                Me.tvPatterns.ExpandAll()
        End Select
    End Sub

    Private Sub chkShowAllStyles_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShowAllStyles.CheckedChanged
        udtShow.ShowAllStyles = chkShowAllStyles.Checked
        Select Case chkShowAllStyles.Checked
            Case False
                Me.tvStyles.CollapseAll()
            Case True
                Me.tvStyles.ExpandAll()
        End Select
    End Sub

    Private Sub btnReprint_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnReprint.ItemClick
        Select Case gbRetailMode
            Case True
                frmReprint.ShowDialog()
            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)
        End Select
    End Sub

    Private Sub lstCharts_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lstCharts.SelectedIndexChanged
        ' Runs on every selection change, including the clear done in GetClientFiles, so clearing
        ' the list also clears the chosen client.
        gsClientNames(0) = lstCharts.Text
        If udtStyle.StyleNum <> "" And bIsLoading = False Then
            OpenStyle()
        End If
    End Sub

    Private Sub GetClientFiles()
        Dim lPos As Long = 0
        Dim sName As String = ""
        ' Set so that clearing the list and resetting its selection do not run OpenStyle through
        ' lstCharts_SelectedIndexChanged.
        bIsLoading = True
        Try
            udtGlobal.ModuleType = 5
            GetPatternFilePath()

            ' Assign array of file names to the string array.
            Dim sFiles As String() = System.IO.Directory.GetFiles(gsFilePath)
            Dim sFileNames As String = ""

            'reset the listbox
            lstCharts.Items.Clear()

            'loop thru all the files in the files array
            For Each sFileNames In sFiles

                ' Assign the name and path to the fileinfo's object
                Dim fFile As System.IO.FileInfo
                fFile = New System.IO.FileInfo(sFileNames)
                ' This is a case-insensitive search for the style number anywhere in the file
                ' name; an empty StyleNum makes InStr return 1, so every file would be listed.
                lPos = InStr(1, fFile.Name, udtStyle.StyleNum, CompareMethod.Text)

                'adds filename to listbox
                If lPos <> 0 Then
                    ' Drops the last four characters, the dot and a three-letter extension; for
                    ' example, "ST100-ABC.xyz" becomes "ST100-ABC".
                    sName = Mid(fFile.Name, 1, Len(fFile.Name) - 4)
                    lstCharts.Items.Add(sName, 6)
                End If
            Next sFileNames

            ' No chart starts out selected, so the user must pick one before OpenStyle loads a
            ' drawing.
            udtStyle.ClientName = ""
            lstCharts.SelectedIndex = -1
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub SetPatternTree(i As Integer)

        ' Each root node is tagged with the upper-case piece name, and the dart child nodes carry
        ' the same tag.
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = (udtPatterns.PieceNames(i).ToUpper)
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        Select Case udtPatterns.BodySide(i)
            Case 0
                sBodySide = "Right"
            Case 1
                sBodySide = "Left"
            Case 2
                sBodySide = "Both"
        End Select
        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2

        ' A dart kind gets a child node only when its count is above zero, and each kind has its
        ' own image index from 3 to 9.
        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = (udtPatterns.PieceNames(i).ToUpper)
        End If

        ' Each piece is expanded as it is built, and chkShowDetails is enabled once at least one
        ' piece is in the tree.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        chkShowDetails.Enabled = True

    End Sub

End Class
