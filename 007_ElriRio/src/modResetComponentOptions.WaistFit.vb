

' For garment types 6 and 8, waistline 3 sets waist fit to Unfitted (2) and any other waistline to
' Fitted (1); other garment types keep theirs.
Partial Module modResetComponentOptions

    Friend Sub ResetWaistFit()
        Select Case giGarmentType
            Case 6, 8
                Select Case udtStyle.LWaist
                    Case 3
                        udtStyle.WaistFit = 2
                        udtStyleText.WaistFit = "Unfitted"
                    Case Else
                        udtStyle.WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                End Select
        End Select
    End Sub

End Module
