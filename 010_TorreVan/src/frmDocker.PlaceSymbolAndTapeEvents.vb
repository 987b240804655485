' Steps two Y-scale text boxes up or down by one and, unless the form is loading, copies each
' box's text into the other when proportional scaling is on, so a step on either box shows in
' both; the done button closes the docker through the CAD mouse-events module.
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    Private n As Double
    Private p As Double
    Private q As Double

    Private Sub cmdYPDown0_Click(sender As Object, e As EventArgs) Handles cmdYPDown0.Click
        ' CDbl raises an InvalidCastException on non-numeric text; otherwise 2.5 becomes 1.5 and
        ' is written back as text.
        n = CDbl(txtYP0.Text) - 1
        txtYP0.Text = n
    End Sub

    Private Sub cmdYPUp1_Click(sender As Object, e As EventArgs) Handles cmdYPUp1.Click
        p = CDbl(txtYP1.Text) + 1
        txtYP1.Text = p
    End Sub

    Private Sub cmdYPDown1_Click(sender As Object, e As EventArgs) Handles cmdYPDown1.Click
        q = CDbl(txtYP1.Text) - 1
        txtYP1.Text = q
    End Sub

    Private Sub txtYP0_TextChanged(sender As Object, e As EventArgs) Handles txtYP0.TextChanged
        ' Returning while loading keeps values filled in during setup from overwriting each other.
        If bIsLoading = True Then Exit Sub
        If bScaleProportional = True Then
            ' Setting txtYP1 raises its own TextChanged, which copies this same text back to
            ' txtYP0.
            txtYP1.Text = txtYP0.Text
        End If
    End Sub

    Private Sub txtYP1_TextChanged(sender As Object, e As EventArgs) Handles txtYP1.TextChanged
        If bIsLoading = True Then Exit Sub
        If bScaleProportional = True Then
            txtYP0.Text = txtYP1.Text
        End If
    End Sub

    Private Sub btnTMDone_Click(sender As Object, e As EventArgs) Handles btnTMDone.Click
        modCADMouseEvents.CloseDocker()
    End Sub

End Class
