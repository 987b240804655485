' Turns the upper-garment style name in udtStyleText.UStyle into numeric armhole and sleeve
' settings, and adjusts the front and back dart galleries for styles that take no darts. Each
' numeric value in udtStyle is written together with its matching text in udtStyleText. Both dart
' routines reload the first group of galleryStyle's gallery, hide one item for dartless styles,
' force the dart code to 0, and then check the item for the current code.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon
Imports System.Reflection

Module modVELSANIASetUpperGarmentsVisible

   ''' <summary>
   ''' This is never reassigned in this module, so every SetGalleryItemVisible call here passes
   ''' False and hides the item.
   ''' </summary>
   Private bVisible As Boolean = False
   Private iIndex As Integer = 0
   ''' <summary>
   ''' Both dart routines replace this group with galleryStyle's first group before they read it.
   ''' </summary>
   Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

   Friend Sub VELSANIASetGarmentArmType()

      Try

         ' Styles that are not listed fall through unchanged, so their earlier settings are kept.
         ' For example, "Raglan" sets ArmholeType 6, SleeveStyle 21 and RaglanStyle 1, with the
         ' texts "Raglan" and "One Piece". "Tank" sets only ArmholeType 4.
         Select Case udtStyleText.UStyle
            Case "Classic", "Deco", "Puzzle", "Crop Top", "Bolero", "Scarf Wrap", "Weskit",
             "Box", "Cropped", "Peplum", "Side Placket", "Ribbing Inset", "Tail Coat",
             "Ballerina", "Leotard", "Skirted Leotard", "Bodysuit"
               udtStyle.ArmholeType = 1
            Case "Tee Shirt", "Tie Front", "Coveralls", "Dress Shirt", "Jeans"
               udtStyle.ArmholeType = 2
            Case "Sweatshirt"
               udtStyle.ArmholeType = 3
            ' The vest cases below also use armhole 4, but only these styles reset the sleeve to
            ' style 1, "Facing".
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

   Friend Sub VELSANIASetFrontDartsVisible()

      ' This line is outside the Try, so a missing gallery or group raises to the caller and does
      ' not reach GeneralError.
      GalleryGrp = galleryStyle.Gallery.Groups(0)

      Try

         Select Case udtStyleText.UStyle

            ' For other styles, both the gallery and FDarts are left as they were.
            Case "Tee Shirt", "Dolman", "Kimono"
               SetGalleryItemVisible(GalleryGrp, 9, bVisible)
               udtStyle.FDarts = 0
               udtStyleText.FDarts = "No Darts"
            Case "Halter", "Leotard"
               SetGalleryItemVisible(GalleryGrp, 8, bVisible)
               udtStyle.FDarts = 0
               udtStyleText.FDarts = "No Darts"
         End Select

         ' This runs for every style, so after a dartless style the item for code 0 ends up
         ' checked.
         iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
         GalleryGrp.Items(iIndex).Checked = True

      Catch ex As Exception
         ' Get the current procedure name
         Dim sProcName As String = MethodBase.GetCurrentMethod().Name
         ' Run the General Error routine
         GeneralError(sProcName, ex)
      End Try

   End Sub
   Friend Sub VELSANIASetBackDartsVisible()

      ' Also outside the Try, as in VELSANIASetFrontDartsVisible.
      GalleryGrp = galleryStyle.Gallery.Groups(0)

      Try

         Select Case udtStyleText.UStyle

            ' "Halter" hides position 6 here but position 8 in the front gallery.
            Case "Halter", "Tee Shirt", "Dolman", "Kimono"
               SetGalleryItemVisible(GalleryGrp, 6, bVisible)
               udtStyle.BDarts = 0
               udtStyleText.BDarts = "No Darts"
            Case "Leotard"
               SetGalleryItemVisible(GalleryGrp, 5, bVisible)
               udtStyle.BDarts = 0
               udtStyleText.BDarts = "No Darts"
         End Select

         ' This checks the item matching BDarts, as the front-dart routine does.
         iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
         GalleryGrp.Items(iIndex).Checked = True

      Catch ex As Exception
         ' Get the current procedure name
         Dim sProcName As String = MethodBase.GetCurrentMethod().Name
         ' Run the General Error routine
         GeneralError(sProcName, ex)
      End Try

   End Sub

End Module
