Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class frmSelectStripe
    ' Flag to track if form is loading
    Dim bIsLoading As Boolean = False

    Private Sub frmSelectStripe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'init flag
            bIsLoading = True
            'Set skin style
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'Load stripes ListBox
            LoadSelectStripesListBox()

            'resize variables to add dimension
            ReDim udtStripe.WidthColor(10)
            ' Each array gets upper bound 10, so 11 slots (0 to 10). ReDim without Preserve also
            ' clears values left from an earlier selection.
            ReDim udtStripe.LengthColor(10)
            ReDim udtStripe.StripeLength(10)
            ReDim udtStripe.StripeWidth(10)

            'Deselect listbox
            lstStripes.SelectedIndex = -1

            'make CAD1 active so we can draw on it
            gActiveCAD = CAD1

        Catch ex As Exception
            ' Yields "frmSelectStripe_Load".
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            'Reset flag 
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' gActiveCAD is pointed back at the yardage sheet before ShowStripePlaidOnLayout runs, not at
    ''' this preview.
    ''' </summary>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.ItemClick
        'set active CAD back to yardage sheet
        gActiveCAD = frmYardage.CAD1
        frmYardage.btnShowStripes.Enabled = True
        frmYardage.btnClearStripe.Enabled = True

        'call to show stripe/plaid
        ShowStripePlaidOnLayout()
        'destroy objects
        Dispose()
    End Sub

    Private Sub lstStripes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstStripes.SelectedIndexChanged
        ' Setting SelectedIndex to -1 during Load can raise this event, so the flag stops it from
        ' loading and painting a record with nothing chosen.
        If bIsLoading = True Then Exit Sub
        udtStripe.StripePlaidName = lstStripes.SelectedItem
        'load record to array for Stripe selected
        LoadStripesRecord()
        'Call to paint 
        ShowStripePlaid()
        'allow add to proceed
        btnSelect.Enabled = True
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        'set active CAD back to yardage sheet
        gActiveCAD = frmYardage.CAD1
        'destroy form
        Dispose()

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        'Show help form
        frmHelp.Show()
    End Sub

End Class
