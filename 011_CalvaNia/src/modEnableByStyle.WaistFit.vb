' Sets the waist-fit state for the current style from the garment type, the style name, the length
' and the dart choices, all read from the shared udtStyle, udtStyleText and giGarmentType. It
' records the choice by calling EnableWaistFit and toggling cmbWaistEase. The garment-type block
' runs first. The front and back dart checks run after it, so their settings override it, and a
' later matching check overrides an earlier one. Any exception is passed to GeneralError with this
' method's name.
Partial Module modEnableByStyle

    Friend Sub EnableWaistFitByStyle()

        Try

            Select Case giGarmentType

                ' Garment type 5 only writes waist fit 1 and the text "Fitted" into the style
                ' records. It does not call EnableWaistFit or touch cmbWaistEase, so the control
                ' state is left as it was unless a dart check below matches. Garment types not
                ' listed in either case skip this block entirely.
                Case 5

                    With udtStyle
                        .WaistFit = 1
                    End With

                    With udtStyleText
                        .WaistFit = "Fitted"
                    End With

                Case 2, _
                3, _
                4, _
                7

                    With udtStyleText
                        Select Case .UStyle

                            ' These styles call EnableWaistFit with False and 2 and also disable
                            ' the waist-ease box.
                            Case "Side Placket", _
                            "Tie Front", _
                            "Caftan", _
                            "Oversized Shirt", _
                            "Classic Vest", _
                            "Pinafore Vest", _
                            "Bolero Vest", _
                            "Swing", _
                            "Crop Top", _
                            "Waistband", _
                            "Box", _
                            "Yoked Swing", _
                            "Cropped", _
                            "Oversized", _
                            "Cape", _
                            "Panel", _
                            "Jeans", _
                            "Bolero", _
                            "Peplum", _
                            "Shrug", _
                            "Hoodie", _
                            "Asymmetrical", _
                            "Hooded Wrap", _
                            "Motorcycle", _
                            "Swing Cape", _
                            "Capelet", _
                            "Trench Coat", _
                            "Poncho", _
                            "Layered Cape", _
                            "Deco Cape", _
                            "Pleated Capelet", _
                            "Petal Capelet", _
                            "Crossover Wrap", _
                            "Evening Cloak", _
                            "Tent", _
                            "Belted", _
                            "Bias Cut Slip", _
                            "Camisole", _
                            "Slant Seam", "Chemise", _
                            "Kimono Robe"

                                EnableWaistFit(False, 2)
                                cmbWaistEase.Enabled = False

                            ' These styles call EnableWaistFit with False and 1 but leave
                            ' cmbWaistEase in whatever state it already had.
                            Case "Wrap Dress", _
                                 "Victorian", _
                                 "Strapless", _
                                 "Bustier", _
                                 "Corset 1", _
                                 "Corset 2", _
                                 "Corset 3", _
                                 "Corset 4", _
                                 "Corset 5", _
                                 "Corset 6"
                                EnableWaistFit(False, 1)

                            ' For these styles the outcome depends on the length code instead of
                            ' the style name alone.
                            Case "Criss Cross", _
                                 "Bib Top", _
                                 "Twist"

                                Select Case udtStyle.ULength

                                    ' For example, ULength 3 gives False with 1 and disables the
                                    ' ease box.
                                    Case 1, 2, 3, 4

                                        EnableWaistFit(False, 1)
                                        cmbWaistEase.Enabled = False

                                        Exit Select

                                    ' Any other length, including 0, gives True with 1 and enables
                                    ' the ease box.
                                    Case Else

                                        EnableWaistFit(True, 1)
                                        cmbWaistEase.Enabled = True

                                End Select

                            ' Unlisted styles pass the stored WaistFit back in unchanged, with the
                            ' enable flag set to True.
                            Case Else

                                EnableWaistFit(True, udtStyle.WaistFit)
                                cmbWaistEase.Enabled = True

                        End Select

                    End With

            End Select

            ' Front dart codes 3, 10, 11, 13 and 16 force False with 1 but turn the ease box on,
            ' even if the style block turned it off.
            Select Case udtStyle.FDarts

                Case 3, 10, 11, 13, 16

                    EnableWaistFit(False, 1)
                    cmbWaistEase.Enabled = True

            End Select

            ' Back dart 8 applies the same setting. Because it runs last, it has the final say
            ' when both dart checks match.
            Select Case udtStyle.BDarts

                Case 8

                    EnableWaistFit(False, 1)
                    cmbWaistEase.Enabled = True

            End Select

        Catch ex As Exception

            ' The method is looked up at run time, so the error report carries this method's name.
            Dim MethodBase As System.Reflection.MethodBase
            MethodBase = System.Reflection.MethodInfo.GetCurrentMethod()
            GeneralError(MethodBase.Name, ex)

        End Try

    End Sub

End Module
