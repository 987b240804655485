' Maps the chosen upper style name in udtStyleText.UStyle to a numeric armhole type in udtStyle.
' For some styles it also fixes the sleeve style code and its text label, and for Raglan styles
' the raglan style, so the numeric and text records stay in step. One Select Case does all the
' work, and any exception goes to GeneralError with the routine's name.
Imports System.Reflection

''' <summary>
''' The women's designer's arm type for the chosen upper style, as the children's designer sets it.
''' </summary>
Module modVELROVEXSetUpperGarmentsVisible

   ''' <summary>
   ''' A style not listed in any Case falls through, since there is no Case Else, so ArmholeType and
   ''' the sleeve fields keep whatever values they already had.
   ''' </summary>
   Friend Sub VELROVEXSetGarmentArmType()

      Try

         Select Case udtStyleText.UStyle
            Case "Classic", "Deco", "Puzzle", "Crop Top", "Bolero", "Scarf Wrap", "Weskit",
             "Box", "Cropped", "Peplum", "Side Placket", "Ribbing Inset", "Tail Coat",
             "Ballerina", "Leotard", "Skirted Leotard", "Bodysuit"
               udtStyle.ArmholeType = 1
            Case "Tee Shirt", "Tie Front", "Coveralls", "Dress Shirt", "Jeans"
               udtStyle.ArmholeType = 2
            Case "Sweatshirt"
               udtStyle.ArmholeType = 3
            ' Sleeveless and Jumper share armhole type 4 with the vest and tank styles below, but
            ' only these two also force sleeve style 1 with the text "Facing".
            Case "Sleeveless", "Jumper"
               udtStyle.ArmholeType = 4
               udtStyle.SleeveStyle = 1
               udtStyleText.SleeveStyle = "Facing"
            Case "Classic Vest", "Bolero Vest", "Tank", "Pinafore Vest", "Pinafore", "Formal Vest"
               udtStyle.ArmholeType = 4
            Case "Casual Shirt", "Oversized Shirt", "Oversized", "Caftan", "Hoodie", "Casual"
               udtStyle.ArmholeType = 5
            Case "Peasant"
               udtStyle.ArmholeType = 9
               udtStyle.SleeveStyle = 24
               udtStyleText.SleeveStyle = "Peasant"
            ' Dolman, Poncho and both shrug styles all end with the same three values: armhole 7,
            ' sleeve 22 and text "Dolman".
            Case "Dolman"
               udtStyle.ArmholeType = 7
               udtStyle.SleeveStyle = 22
               udtStyleText.SleeveStyle = "Dolman"
            Case "Poncho"
               udtStyle.ArmholeType = 7
               udtStyle.SleeveStyle = 22
               udtStyleText.SleeveStyle = "Dolman"
            Case "Shrug", "Overlapped Shrug"
               udtStyle.ArmholeType = 7
               udtStyle.SleeveStyle = 22
               udtStyleText.SleeveStyle = "Dolman"

            Case "Raglan", "Warm Up"
               udtStyle.ArmholeType = 6
               udtStyle.SleeveStyle = 21
               udtStyle.RaglanStyle = 1
               udtStyleText.SleeveStyle = "Raglan"
               udtStyleText.RaglanStyle = "One Piece"

            Case "Kimono", "Hooded Wrap"
               udtStyle.ArmholeType = 8
               udtStyle.SleeveStyle = 23
               udtStyleText.SleeveStyle = "Kimono"

            Case "Cape", "Capelet", "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Shrug", "Petal Capelet", "Cloak", "Sundress", "Halter",
              "Tie Top", "Bib Top", "Overalls"
               udtStyle.ArmholeType = 0

         End Select

      Catch ex As Exception
         ' Get the current procedure name
         Dim sProcName As String = MethodBase.GetCurrentMethod().Name
         ' Run the General Error routine
         GeneralError(sProcName, ex)
      End Try

   End Sub

End Module
