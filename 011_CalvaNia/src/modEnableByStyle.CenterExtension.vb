' Turns the center front and center back extension controls on or off together, using the shared
' garment type and the style text chosen for the lower or upper garment.
Partial Module modEnableByStyle


    ''' <summary>
    ''' Set giGarmentType and udtStyleText before calling; any garment type other than 2, 3, 4, 7 or
    ''' 8 changes nothing, so both extensions keep their current state.
    ''' </summary>
    Friend Sub EnableCenterExtensionByStyle()
        ' enables/disables the center front and back extension combos
        ' based on the user style choice

        Select Case giGarmentType
            Case 3, 8 'Skirts One & Two

                Select Case udtStyleText.LStyle
                    ' Only the lower style is tested for skirt types.
                    Case "Box Pleats", "Knife Pleats", "Circle", "Slinky", "Handkerchief", "Inset Hem",
                            "Tiered", "Paper Bag", "Flounced", "Asymmetrical", "Eight Panel", "Sarong", "Chevron",
                            "Dirndl", "Crinoline", "Petticoat", "Hoop Skirt", "Scarf Hem", "Draped"

                        ' Front and back are always switched as a pair, never separately.
                        EnableCfExtension(False)
                        EnableCbExtension(False)

                    ' Any lower style not listed above enables both extensions.
                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)

                End Select

            Case 2, 4, 7 'GWs and Jackets & Active

                ' These garment types test the upper style instead, so LStyle is ignored here.
                Select Case udtStyleText.UStyle
                    Case "Tie Front", "Dress Shirt", "Caftan", "Casual Shirt", "Oversized Shirt",
                            "Classic Vest", "Pinafore Vest", "Bolero Vest", "Peasant", "Crop Top",
                            "Waistband", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3",
                            "Corset 4", "Corset 5", "Corset 6", "Box", "Yoked Swing", "Cape", "Cropped",
                            "Oversized", "Panel", "Blazer", "Jeans", "Bolero", "Shrug", "Hoodie", "Asymmetrical",
                            "Hooded Wrap", "Motorcycle", "Swing Cape", "Capelet", "Poncho", "Layered Cape",
                            "Deco Cape", "Pleated Capelet", "Petal Capelet", "Crossover Wrap", "Evening Cloak",
                            "Wench Cape", "Belted", "Bias Cut Slip", "Camisole", "Empire Sundress", "Empire Peasant",
                            "Chemise", "Kimono Robe"

                        ' For example, type 4 with UStyle "Blazer" disables both extensions.
                        EnableCfExtension(False)
                        EnableCbExtension(False)

                    Case Else
                        EnableCfExtension(True)
                        EnableCbExtension(True)

                End Select

        End Select

    End Sub

End Module
