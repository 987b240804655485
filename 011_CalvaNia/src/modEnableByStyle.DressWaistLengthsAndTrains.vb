Partial Module modEnableByStyle

  Friend Sub EnableDressWaistLengthsByStyle()
    'Enables Waist Length button options based on Style for Dresses
    Select Case udtStyleText.UStyle
      Case Is = "Classic", "Tee Shirt", "Sleeveless", "Jumper", "Sundress", "Halter", "Kimono", "Dolman", "Tie Top", "Twist", "Strapped", "One Shoulder", "Asian"
        AllFormSettings.EnableDressWaistLengths(True)
      Case Is = "Wrap Dress"
        AllFormSettings.EnableDressWaistLengths(False)
        'Move to Waist Length, which it will always be
        udtStyle.ULength = 1
        udtStyleText.ULength = "Waist Length"
        ' Set Checked after ULength changes, because the button array is indexed by the new value.
        ULengthBtns(udtStyle.ULength).Checked = True
      Case Is = "Yoked"
        'Midriff style: balloon or gathered according to Bodice style - ULength 2
        'which is the only one left active.
        'Others are Waist Length and From Waist
        AllFormSettings.EnableDressWaistLengths(True)
        AllFormSettings.EnableMidriffStyles(False)
        ' All waist-length buttons are enabled first; only button 2 is then disabled.
        ULengthBtns(2).Enabled = False
        If udtStyle.ULength = 2 Then
          'must reset
          udtStyle.ULength = 1
          udtStyleText.ULength = "Waist Length"
          ULengthBtns(udtStyle.ULength).Checked = True
        End If
      Case Is = "Raglan", "Criss Cross", "Off Shoulder"
        ' Enable all waist lengths first, then disable 2 and 3; reversing the order would
        ' re-enable them.
        AllFormSettings.EnableDressWaistLengths(True)
        AllFormSettings.EnableMidriffStyles(False)
        ULengthBtns(3).Enabled = False
        ULengthBtns(2).Enabled = False
        Select Case udtStyle.ULength
          Case Is = 2, 3
            'must reset
            udtStyle.ULength = 1
            udtStyleText.ULength = "Waist Length"
            ULengthBtns(udtStyle.ULength).Checked = True
        End Select
      Case Is = "Bib Top", "Victorian", "Overalls", "Coveralls", "Straight Arm"
        AllFormSettings.EnableDressWaistLengths(False)
      Case Is = "Strapless"
        AllFormSettings.EnableDressWaistLengths(True)
        Select Case giGarmentType
          Case 5
            ' With garment type 5 the selection moves to Waist Length when length 0 was
            ' chosen.
            ULengthBtns(0).Enabled = False
            If udtStyle.ULength = 0 Then
              'must reset
              udtStyle.ULength = 1
              udtStyleText.ULength = "Waist Length"
              ULengthBtns(udtStyle.ULength).Checked = True
            End If
        End Select
    End Select

  End Sub

  Friend Sub EnableTrainsByStyle()
    Try
      'Disable all train length and hem styles until Style is selected
      TrainHemBtns(1).Enabled = False
      TrainHemBtns(2).Enabled = False
      TrainHemBtns(3).Enabled = False

      TrainWaistBtns(1).Enabled = False
      TrainWaistBtns(2).Enabled = False
      TrainWaistBtns(3).Enabled = False


      'Set up train style buttons based on Style selection
      Select Case udtStyleText.UStyle
        Case "Kimono Robe", "Chemise", "Bias Cut Slip", "Belted", "Slant Seam"
          AllFormSettings.EnableTrainStyles(False)
        Case "Oversized", "Caftan", "Peasant", "One Shoulder", "Inset Yoke", "Pleated", "Criss Cross", "Side Placket"
          AllFormSettings.EnableTrainStyles(True)
          TrainStyleBtns(1).Enabled = False
          Select Case udtStyle.TrainStyle
            Case 1
              'train style 1 is not available for this Style. Change to No Train
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select
      ' This block runs after the Style block, so a skirt style in the first list disables train
      ' styles even when the Style block enabled them.
      Select Case udtStyleText.LStyle
        Case "Paper Bag", "Sarong", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl", "Hip Hugger", "Jeans"
          'Long Skirt bottom styles that are affected by train options
          AllFormSettings.EnableTrainStyles(False)
        Case "Box Pleats", "Inset Hem", "Circle", "Handkerchief", "Yoked", "Knife Pleats", "Slinky", "Asymmetrical", "Eight Panel", "Tiered", "Flounced", "Chevron", "Scarf Hem"
          AllFormSettings.EnableTrainStyles(True)
          TrainStyleBtns(1).Enabled = False
          Select Case udtStyle.TrainStyle
            Case 1
              'train style 1 is not available for this Style. Change to No Train
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select
      'No Pleated Train End for Pleated Low waists
      Select Case udtStyle.LWaist
        Case 5, 9
          TrainStyleBtns(1).Enabled = False
          Select Case udtStyle.TrainStyle
            Case 1
              'must reset
              udtStyle.TrainStyle = 0
              udtStyleText.TrainStyle = "No Train"
              TrainStyleBtns(udtStyle.TrainStyle).Checked = True
          End Select
      End Select

    Catch ex As Exception
      ' Any failure skips the remaining steps and is reported with this routine's name.
      GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
    End Try
  End Sub

End Module
