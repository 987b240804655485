' Provides the form for defining, previewing, saving, opening and deleting stripe/plaid patterns,
' with all edits held in the shared udtStripe record. On load it applies the skin, fills the
' control arrays and list, and points gActiveCAD at this form's CAD1 preview. Toolbar buttons hand
' off to routines such as PreviewStripe, SaveStripe and LoadStripePlaid. New and Delete first ask
' for confirmation. Done closes the form, then, if a pattern name is set, redraws it on the
' materials form and saves it as a PNG.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit

Public Class frmStripes
    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim txtLength As FocusedTextBox.FocusedTextBox
    Dim txtWidth As FocusedTextBox.FocusedTextBox
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""

    Private Sub frmStripes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Select Case udtGlobal.SkinName
                Case "Metropolis"
                    ' The form is made 40 taller and 25 wider only under the Metropolis skin.
                    Me.Height = Me.Height + 40
                    Me.Width = Me.Width + 25
            End Select
            LoadStripeControlArrays()
            LoadStripesListBox()
            gActiveCAD = CAD1
            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)
            CAD1.SetPreviewMode(True)
            CAD1.SetConstructionPoint(False)
            ' Each direction has ten stripe boxes (indices 0 to 9), matching the limit of 10
            ' stripes enforced in the Leave handlers.
            For i As Integer = 0 To 9
                txtStripeLength(i).ReplacePeriod = gbCommaSep
                txtStripeWidth(i).ReplacePeriod = gbCommaSep
            Next
            txtRepeatLength.ReplacePeriod = gbCommaSep
            txtRepeatWidth.ReplacePeriod = gbCommaSep
        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        Finally
            ' Cleared even if loading fails, so the Leave handlers stop ignoring input.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.ItemClick
        PreviewStripe()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        SaveStripe()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.ItemClick
        LoadStripePlaid()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.ItemClick
        sMsg = "This command cannot be undone.  Clear all stripe/plaid settings?"
        iResponse = CustomBox(sMsg, 2)
        ' Only a response of 2 from CustomBox goes on to clear; any other answer leaves the
        ' settings untouched.
        If iResponse = 2 Then
            ClearStripes()
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        sMsg = "Delete stripe/plaid record " & udtStripe.StripePlaidName & "?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            DeleteStripeRecord()
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Application.DoEvents()
        Me.Dispose()
        ' The name was copied from the list selection or set by loading, so an empty name skips
        ' the redraw and the image save.
        If Not udtStripe.StripePlaidName = "" Then
            ' gActiveCAD still points at this form's CAD1 from load, so it is moved to the
            ' materials form's CAD before ShowStripePlaid draws.
            gActiveCAD = frmMaterials.CADStripes
            udtMaterial.StripePlaidName = udtStripe.StripePlaidName
            ShowStripePlaid()
            Dim lWidth As Long = 0
            Dim lHeight As Long = 0
            GetReportsFilePath("Stripe", sReportPath, sImagePath)
            ' For a pattern named "Tartan", the file written is sImagePath & "Tartan.png".
            gActiveCAD.SaveBitmap(sImagePath & udtStripe.StripePlaidName & ".png", lWidth, lHeight)
        End If
    End Sub

    Private Sub btnCancel_ItemClick(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
    End Sub

    Private Sub lstStripes_DoubleClick(sender As Object, e As EventArgs) Handles lstStripes.DoubleClick
        LoadStripePlaid()
    End Sub

    Private Sub lstStripes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStripes.SelectedIndexChanged, lstStripes.Click
        ' Both selection change and single click update the name, so Delete and Done act on the
        ' last list item picked.
        udtStripe.StripePlaidName = lstStripes.Text
    End Sub

    Private Sub txtNumHStripes_Leave(sender As Object, e As EventArgs) Handles txtNumHStripes.Leave
        If bIsLoading Then
            Exit Sub
        End If
        Dim bValid As Boolean = True
        ' Empty text skips parsing and keeps the previous stripe count.
        If Not txtNumHStripes.Text = "" Then
            Try
                udtStripe.NumHorzStripes = CInt(txtNumHStripes.Text)
            Catch ex As InvalidCastException
                bValid = False
            End Try
        End If
        ' For example, "12" passes the cast but exceeds 10, and "abc" fails the cast; both reset
        ' the count to 0. A count of 10 or less enables the matching stripe boxes.
        If Not bValid OrElse udtStripe.NumHorzStripes > 10 Then
            sMsg = "Please enter a number between 1 and 10."
            iResponse = CustomBox(sMsg, 1)
            txtNumHStripes.Text = "0"
            udtStripe.NumHorzStripes = 0
        Else
            EnableStripeTextBoxes()
        End If
    End Sub

    Private Sub txtNumVStripes_Leave(sender As Object, e As EventArgs) Handles txtNumVStripes.Leave
        If bIsLoading Then
            Exit Sub
        End If
        Dim bValid As Boolean = True
        If Not txtNumVStripes.Text = "" Then
            Try
                udtStripe.NumVertStripes = CInt(txtNumVStripes.Text)
            Catch ex As InvalidCastException
                bValid = False
            End Try
        End If
        ' Same check as the horizontal count: a failed cast or a count above 10 resets to 0,
        ' otherwise the stripe boxes are enabled.
        If Not bValid OrElse udtStripe.NumVertStripes > 10 Then
            sMsg = "Please enter a number between 1 and 10."
            iResponse = CustomBox(sMsg, 1)
            txtNumVStripes.Text = "0"
            udtStripe.NumVertStripes = 0
        Else
            EnableStripeTextBoxes()
        End If
    End Sub

End Class
