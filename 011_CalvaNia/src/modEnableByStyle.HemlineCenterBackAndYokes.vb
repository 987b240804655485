' Sets which hem treatment, center back shape, yoke, neckline and dart controls on the form are
' enabled, based on the garment type and style held in the shared udtStyle and udtStyleText
' records. When a style rules out hem treatments, the code also resets the stored treatment to 0
' and "None" and checks the matching button, so the records and the form agree. The yoke routine
' first enables every yoke seam and yoke style button, then hands off to the neckline and dart
' routines. Whether those run depends on the flags gbLoadStyle, gbSetFrontNeck and gbSetBackNeck.
Imports VB = Microsoft.VisualBasic
Partial Module modEnableByStyle


    ''' <summary>
    ''' The result is built in layers: the garment and style branches run first, then the neckline
    ''' check, then the hem shape check. A later layer overrides an earlier one, because it calls
    ''' EnableHemTreatment(False) after whatever the style branch did.
    ''' </summary>
    Friend Sub EnableHemlineTreatmentByStyle()
        'This sub enables Hemline Treatment options by garment, then style.
        'Also enables the Bottom Hem treatments Button on the Form.

        'Dresses
        Select Case gigarmentType
            ' Garment types 8 and 3 are judged by their lower style (LStyle); every other garment
            ' type is judged by its upper style (UStyle).
            Case 8, 3
                Select Case udtStyleText.LStyle

                    Case "Circle", "Scarf Hem", "Knife Pleats", "Slinky", "Tiered", "Inset Hem",
                         "Flounced", "Sarong", "Paper Bag", "Chevron", "Eight Panel", "Dirndl",
                         "Crinoline", "Petticoat", "Hoop Skirt", "Draped", "Wrap", "Box Pleats", "Handkerchief",
                         "Asymmetrical"

                        ' HemBtns is indexed by the same number stored in HemlineTreatment, so
                        ' setting 0 and checking HemBtns(0) keeps both records and the form in
                        ' step.
                        EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True

                    Case "Gathered"

                        EnableHemTreatment(False)
                        ' Gathered styles allow only buttons 0 and 1. A stored treatment of 6 is
                        ' kept as it is, while any other value, including 1, is reset to 0 "None".
                        HemBtns(0).Enabled = True
                        HemBtns(1).Enabled = True
                        If udtStyle.HemlineTreatment <> 6 Then
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End If

                    Case "Yoked"

                        ' Yoked styles are judged by their yoke style, which repeats the rules
                        ' used for the matching skirt styles above.
                        Select Case udtStyleText.LYoke

                            Case "Circle", "Pleated", "Handkerchief", "Draped"
                                EnableHemTreatment(False)
                                udtStyle.HemlineTreatment = 0
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True

                            Case "Gathered"
                                EnableHemTreatment(False)
                                HemBtns(0).Enabled = True
                                HemBtns(1).Enabled = True
                                If udtStyle.HemlineTreatment <> 6 Then
                                    udtStyle.HemlineTreatment = 0
                                    udtStyleText.HemlineTreatment = "None"
                                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                                End If

                            Case Else
                                ' Treatments are enabled only when HemShape is 1. For any other
                                ' shape this branch changes nothing, and the HemShape check at the
                                ' end disables them.
                                If udtStyle.HemShape = 1 Then
                                    EnableHemTreatment(True)
                                End If


                        End Select

                    Case Else
                        If udtStyle.HemShape = 1 Then
                            EnableHemTreatment(True)
                        End If

                End Select

            Case Else

                Select Case udtStyleText.UStyle

                    Case "Weskit", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Tie Front", "Waistband", "Victorian",
                        "Bustier", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6", "Jeans", "Bolero",
                        "Shrug", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Scarf Wrap",
                        "Trench Coat", "Hooded Wrap", "Evening Cloak", "Poncho", "Tent", "Belted", "Yoked Swing", "Swing",
                        "Pleated", "Caftan", "Slant Seam", "Chemise", "Side Placket", "Kimono Robe", "Dress Shirt"

                        EnableHemTreatment(False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        HemBtns(udtStyle.HemlineTreatment).Checked = True
                    Case Else

                        If udtStyle.HemShape = 1 Then
                            EnableHemTreatment(True)
                        End If
                End Select
        End Select

        'Now disable Hemline Treatments if Necklines are Scarf or Shawl
        If udtStyle.FNeckline = 29 Then
            EnableHemTreatment(False)
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
            HemBtns(udtStyle.HemlineTreatment).Checked = True
        End If

        'And disable Hemeline treatments if the Hemline Shape is 'Narrowed'
        If udtStyle.HemShape > 1 Then
            EnableHemTreatment(False)
            Exit Sub
        End If

    End Sub


    Friend Sub EnableCenterBackShapeByStyle()

        ' Only garment type 4 uses the center back shape; for other types the control keeps its
        ' current state.
        If giGarmentType <> 4 Then Exit Sub

        'Disable Center Back Shape if Style utilizes Back 1/2
        Select Case udtStyleText.UStyle

            ' Both outcomes set the control state explicitly, so each call for garment type 4
            ' fully decides it.
            Case "Yoked", "Box", "Yoked Swing", "Cape", "Oversized", "Cropped", "Panel",
                    "Jeans", "Bolero", "Peplum", "Shrug", "Warm Up", "Hoodie", "Asymmetrical",
                    "Hooded Wrap", "Motorcycle", "Swing Cape", "Capelet", "Trench Coat", "Poncho",
                    "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap",
                    "Evening Cloak", "Wench Cape"

                EnableCbShape(False)

            Case Else
                EnableCbShape(True)

        End Select

    End Sub

    Friend Sub EnableYokesByStyle()
        'This routine ENABLES ALL Yoke options
        'then Disables or Enables appropriate Yoke options, Necklines and Darts based on the Style selected.

        If gbLoadStyle = False Then
            chkFYoke.Checked = True
            chkBYoke.Checked = True
            udtStyle.FYoke = True
            udtStyle.BYoke = True
        End If

        'Enable the Yoke Components
        YokeSeamBtns(3).Enabled = True '5%
        ' The indexes are enabled out of order; each trailing comment gives the percentage that
        ' index stands for.
        YokeSeamBtns(2).Enabled = True '10%
        YokeSeamBtns(1).Enabled = True '20%
        YokeSeamBtns(4).Enabled = True '30%
        YokeSeamBtns(5).Enabled = True '40%

        YokeStyleBtns(1).Enabled = True 'Straight
        YokeStyleBtns(2).Enabled = True 'Curved
        YokeStyleBtns(3).Enabled = True 'Shaped

        'Disable Yoke Gathers Combos
        cmbYokeGathers.Enabled = False

        'Disable and Enable the appropriate Yoke Depth Combos
        Select Case udtStyle.YokeSeam

            ' With yoke seam 4 only the back depth combo is usable; every other seam allows both
            ' depths.
            Case 4
                cmbFYokeDepth.Enabled = False
                cmbBYokeDepth.Enabled = True

            Case Else
                cmbFYokeDepth.Enabled = True
                cmbBYokeDepth.Enabled = True

        End Select

        'Enable Front Necklines
        If gbSetFrontNeck = False Then
            EnableFrontNecklinesByStyle()
        End If

        'Enable Back Necklines
        If gbSetBackNeck = False Then
            EnableBackNecklinesByStyle()
        End If

        'Enable Front and Back Darts by Style
        If udtStyle.FYoke = False Then
            EnableFrontDartsByStyle()
        Else
            EnableFrontDarts(False)
            UFDartBtns(0).Enabled = True
            UFDartBtns(1).Enabled = True
            UFDartBtns(8).Enabled = True
            ResetFrontDartOption()
        End If

        ' The back darts follow the same pattern, with indexes 0, 1 and 5 left enabled when there
        ' is a back yoke.
        If udtStyle.BYoke = False Then
            EnableBackDartsByStyle()
        Else
            EnableBackDarts(False)
            UBDartBtns(0).Enabled = True
            UBDartBtns(1).Enabled = True
            UBDartBtns(5).Enabled = True
            ResetBackDartOption()
        End If
    End Sub

End Module
