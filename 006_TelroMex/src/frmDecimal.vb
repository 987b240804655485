''' <summary>
''' Decimal Chart: each sixteenth of an inch up to the whole inch, with its decimal, for typing
''' fractional measurements as the decimals the screens take.
''' </summary>
Public Class frmDecimal

    Private Sub frmDecimal_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        lvwDecimal.Items.Clear()
        For iSixteenths As Integer = 1 To 16
            ' The fraction in its lowest terms: 4/16 shows as 1/4, 16/16 as 1.
            Dim iNumerator As Integer = iSixteenths
            Dim iDenominator As Integer = 16
            Do While iNumerator Mod 2 = 0 And iDenominator > 1
                iNumerator \= 2
                iDenominator \= 2
            Loop
            lvwDecimal.Items.Add(If(iDenominator = 1, CStr(iNumerator), iNumerator & "/" & iDenominator)).SubItems.Add((iSixteenths / 16).ToString("0.0000"))
        Next
    End Sub

End Class
