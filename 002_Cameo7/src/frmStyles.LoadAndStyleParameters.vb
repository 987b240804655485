' Sets up the style editor when the form opens and keeps the working style record in step with its
' editing controls. The load handler raises bIsLoading, sizes the schedule arrays, mirrors the
' global body type and "All" filters into the combos, fills lists and combos, then clears the
' style sheet. The change handlers write combo and checkbox values into udtStyle but return early
' while bIsLoading is set, so values set during load never reach the record. New wipes the sheet,
' pattern tree and drawing only after confirmation.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmStyles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set first so the change handlers below return early for any control value assigned
            ' during setup.
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            giStylesFormFlag = 0
            gsFormFlag = Me.Name

            ' ReDim with an upper bound of 12 gives each schedule array thirteen slots, indices 0
            ' to 12, and discards any earlier contents.
            ReDim udtStyleSchedule.Target(12)
            ReDim udtStyleSchedule.Actual(12)
            ReDim udtStyleSchedule.By(12)
            ReDim udtStyleSchedule.Milestone(12)
            ReDim udtStyleSchedule.UseDate(12)

            Select Case udtGlobal.BodyType
                Case enumBodyType.Men
                    cboBodyType.Text = "Men"
                    cboShowBodyType.Text = "Men"
                Case enumBodyType.Children
                    cboBodyType.Text = "Children"
                    cboShowBodyType.Text = "Children"
                ' Any body type other than Men or Children, including Women itself, shows as
                ' "Women".
                Case Else
                    cboBodyType.Text = "Women"
                    cboShowBodyType.Text = "Women"
            End Select

            With udtShow
                .ShowBodyType = udtGlobal.BodyType
                .ShowGarmentType = "All"
                .ShowSeason = "All"
            End With
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"

            LoadStyleArrays()
            LoadShowViewCombo()
            LoadSeasonCombo()
            LoadStylesListBox()
            LoadGarmentTypeCombo()
            LoadShowGarmentTypeCombo()
            LoadShowSeasonCombo()

            ' The CheckedChanged handler returns early while loading, so the record's StyleActive
            ' flag is set directly on the next line to match.
            chkStyleActive.Checked = True
            udtStyle.StyleActive = True

            ' The checkbox and the tree follow the stored udtShow.StylesExpand value rather than
            ' the other way round.
            chkExpand.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvStyles.CollapseAll()
                Case True
                    tvStyles.ExpandAll()
            End Select

            ClearStyleSheet()
            txtDate.Text = Today.ToShortDateString

        Catch ex As System.Exception
            Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethod, ex)
        Finally
            ' Reset in Finally so the change handlers work again even if any load step raised an
            ' error.
            bIsLoading = False
        End Try
    End Sub

    Private Sub LoadShowViewCombo()
        '================================================================
        ' Load the Show View combo for Manage Styles mode with the
        ' appropriate items.  Set the Selected Item from the stored 
        ' value in udtShow.ShowView.
        '================================================================
        cboShowView.Properties.Items.Add("Show All Styles")
        cboShowView.Properties.Items.Add("Show Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")

        ' Only ShowActiveStyles gets its own text; ShowDateRange and any other value fall back to
        ' "Show All Styles".
        Select Case udtShow.ShowView
            Case enumShowView.ShowActiveStyles
                cboShowView.Text = "Show Active Styles"
            Case Else
                cboShowView.Text = "Show All Styles"
        End Select
    End Sub


#Region "STYLE PARAMETERS"

    Private Sub cboSeason_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeason.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' Runs only for user changes after load, copying the chosen season text into the working
        ' style.
        udtStyle.Season = cboSeason.SelectedItem.ToString
    End Sub

    Private Sub cboGarmentType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGarmentType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' The garment type is stored before the custom check, so a custom type stays selected and
        ' the message only informs.
        udtStyle.sGarmentType = cboGarmentType.SelectedItem.ToString
        If CheckForCustomGarmentType() Then
            Dim sMessage As String = "A custom garment type has been selected.  Please note that custom garment types cannot be used for styles to be altered in Made to Fit or graded with the measurement grading method." + vbCrLf + vbCrLf
            sMessage += "Custom garment types can only be used for garments to be graded by the coordinate grading or point grading methods.  Custom garment types can be used for styles that will be laid in Marker Layout."
            Dim iAnswer As Integer = CustomBox(sMessage, 1)
        End If
    End Sub

    Private Sub chkStyleActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStyleActive.CheckedChanged
        If bIsLoading Then Exit Sub

        udtStyle.StyleActive = chkStyleActive.Checked
    End Sub

#End Region

#Region "NEW STYLE"

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick, SimpleButton4.Click
        sMsg = "This command CANNOT be undone.  Clear style sheet?"
        iResponse = CustomBox(sMsg, 2)
        ' Everything below runs only when CustomBox returns 2; any other response leaves the sheet
        ' untouched.
        If iResponse = 2 Then
            udtStyle.StyleNum = ""
            ClearStyleSheet()
            tvPatterns.Nodes.Clear()

            ' The drawing is cleared and then redrawn so the CAD view shows the empty state at
            ' once.
            CAD1.ClearDrawing()
            CAD1.RedrawTool()

            ' Marks the cleared sheet as not saved.
            bStyleSaved = False
        End If
    End Sub

    Private Sub btnOpen_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick

        OpenStyle()

    End Sub

#End Region

End Class
