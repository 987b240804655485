' Narrows a pocket-style gallery to the choices that fit the current blouse, dress, jumpsuit,
' pants or skirt style, and keeps the selected pocket consistent with it. Each method takes group
' 0 of galleryStyle's gallery into the shared GalleryGrp and hides items through
' SetGalleryItemVisible, driven by values in udtStyle and udtStyleText. If the stored pocket is
' one that was just hidden, the method resets udtStyle.LPocket to 0 and udtStyleText.LPocket to
' "No Pocket". It then maps the pocket to an item with GetGalleryItemIndex and checks that item.
' The methods only ever hide items, so anything hidden stays hidden until other code shows it
' again.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils.Menu
Imports DevExpress.Data.Mask
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Commands
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars

''' <summary>
''' Every method here repeats the same pattern: hide items, reset the pocket if it was hidden, then
''' check the matching gallery item. Only the style fields that choose which items to hide differ.
''' </summary>
Module modVELROVEXDesignerPockets
    ''' <summary>
    ''' Holds the item index from the most recent GetGalleryItemIndex call. Every method overwrites
    ''' it before use, so no value carries meaning from one call to the next.
    ''' </summary>
    Private iIndex As Int32 = 0
    ''' <summary>
    ''' Starts as an empty group. Each method replaces it with galleryStyle.Gallery.Groups(0) before
    ''' touching any item.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup

    Private bVisible As Boolean = False

    ''' <summary>
    ''' Always hides items 4, 5, 7, 9, 6 and 10 for blouses. Items 3 and 8 are also hidden for the
    ''' upper styles named in the list below. Every listed style takes both steps.
    ''' </summary>
    Friend Sub VELROVEXSetIntegratedBlousePocketsVisible()

        ' This local hides the module-level bVisible of the same name, so False is what every call
        ' below passes.
        Dim bVisible As Boolean = False

        Try

            ' If the gallery has no groups, this line throws and the Catch block reports it. No
            ' item is changed in that case.
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' The numbers passed here are the same codes compared against udtStyle.LPocket below.
            ' If a new item is hidden, it must be added to both places, or a hidden pocket could
            ' stay selected.
            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
            Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam
            Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle

            ' "Case Is = 4, 5, ..." matches any one of the listed values, the same as a plain
            ' list. For example, LPocket 9 becomes 0 with the text "No Pocket".
            Select Case udtStyle.LPocket

                Case Is = 4, 5, 7, 9, 6, 10
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"

            End Select

            ' Matched on the style's text rather than a numeric code. A style name not spelled
            ' exactly as listed falls to Case Else and keeps items 3 and 8.
            Select Case udtStyleText.UStyle

                Case "Crossover Wrap", "Cropped", "Box", "Tie Front", "Shrug", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Bolero", "Crop Top", "Capelet", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"


                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Basque
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Peplum
                    ' Worked case: UStyle "Bolero" with LPocket 8 hides items 3 and 8, then resets
                    ' the pocket to 0.
                    Select Case udtStyle.LPocket

                        Case 3, 8
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select


                Case Else
                    'DO NOTHING!

            End Select

            ' This must run after the resets above, so the lookup uses pocket 0 instead of a
            ' pocket whose item was just hidden.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            ' An index outside Items raises an exception here, which the Catch block reports. The
            ' pocket reset made earlier is not undone.
            GalleryGrp.Items(iIndex).Checked = True

        Catch Ex As Exception

            ' Passes the name of the running method to GeneralError, so the report names which of
            ' these routines failed.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, Ex)

        End Try

    End Sub

    ''' <summary>
    ''' Dress rules are applied in two independent passes. The first is keyed on ULength, combined
    ''' with LStyle when ULength is 1 or 2. The second is keyed on LStyle alone and hides items 1, 2
    ''' and 8.
    ''' </summary>
    Friend Sub VELROVEXSetIntegratedDressPocketsVisible()

        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.ULength

                ' For lengths 1 and 2, items are hidden only for the listed LStyle codes. For
                ' lengths 3 and 4, they are hidden for every style. Any other length skips this
                ' pass.
                Case 1, 2

                    Select Case udtStyle.LStyle

                        Case 3, 4, 7, 8, 9, 11, 12, 13, 14, 15, 19


                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                            Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                            Select Case udtStyle.LPocket

                                Case Is = 4, 5, 7, 9, 6
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"

                            End Select

                        Case Else
                            'DO NOTHING!

                    End Select

                Case 3, 4

                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    Select Case udtStyle.LPocket

                        Case Is = 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select


                Case Else

            End Select

            ' Runs whatever the length, so its effect adds to the first pass. Example: ULength 2,
            ' LStyle 7 and LPocket 2 keeps the pocket in the first pass, then resets it to 0 here.
            Select Case udtStyle.LStyle

                Case 4, 7, 15


                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'Blouse
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Shirt
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Peplum
                    Select Case udtStyle.LPocket

                        Case Is = 1, 2, 8
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                Case Else
                    'DO NOTHING!

            End Select


            ' Both passes have finished before the lookup, so the item checked reflects every
            ' reset made above.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch Ex As Exception

            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, Ex)

        End Try

    End Sub


    ''' <summary>
    ''' Unlike the other methods, the gallery check is only refreshed inside the Case Else branch.
    ''' For lengths 1 and 2, the method neither hides items nor changes which item is checked.
    ''' </summary>
    Friend Sub VELROVEXSetIntegratedJumpsuitPocketsVisible()

        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)


            Select Case udtStyle.ULength

                Case 1, 2

                    'no change for length 1 and 2

                Case Else

                    ' Any ULength other than 1 or 2 reaches this branch, including 0 and values
                    ' with no named case.
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    Select Case udtStyle.LPocket

                        Case 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select


                    ' The lookup sits inside this branch on purpose, so lengths 1 and 2 leave the
                    ' current check untouched.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True

            End Select

        Catch Ex As Exception

            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, Ex)

        End Try

    End Sub

    ''' <summary>
    ''' Pants rules are keyed on the style's text. Only the final Case Else looks at the waist code
    ''' LWaist. Styles named in a list are never checked against the waist.
    ''' </summary>
    Friend Sub VELROVEXSetIntegratedPantsPocketsVisible()

        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.LStyle

                ' Only item 4 is hidden here, so every other pocket stays available for these
                ' styles.
                Case "Classic Jeans", "Hip Huggers", "Pull On"

                    'show the "Side Seam Both" instead of the "Integral"
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical

                    Select Case udtStyle.LPocket

                        Case 4
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                        ' Any other pocket code is kept as it is.
                        Case Else


                    End Select

                ' The widest set for pants. Item 3 is hidden and reset here, which no other pants
                ' branch does.
                Case "No Sideseam", "Stretch Yoke", "No Ss Boyfriend", "Running Shorts", "Bikini Briefs", "Boxers", "Panel", "Side Placket", "Tap Pants", "Wrap Pants", "Tights", "Leggings", "Bloomers"

                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Engineered
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    Select Case udtStyle.LPocket

                        Case 3, 4, 5, 7, 9, 6, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                ' Same five items as the waist-based branch below, but chosen by style name
                ' instead of waist.
                Case "Sweat Pants", "Pegged", "Briefs", "Work Out", "Inset Panel"

                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    Select Case udtStyle.LPocket

                        Case 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                ' Like the branch above plus item 10, so a stored LPocket of 10 is also reset.
                Case "Sailor"
                    'show the "Side Seam Both" instead of the "Integral"
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam


                    Select Case udtStyle.LPocket

                        Case 4, 5, 7, 9, 6, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                ' Styles not named above fall back to the waist code. Waists 3, 5, 9 and 11 hide
                ' the five items, and any other waist leaves the gallery unchanged.
                Case Else
                    Select Case udtStyle.LWaist

                        Case 3, 5, 9, 11

                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                            Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                            Select Case udtStyle.LPocket

                                Case 4, 5, 7, 9, 6
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"

                            End Select

                        Case Else
                            'Do nothing!

                    End Select

            End Select

            ' The lookup runs after every branch, including those that changed nothing, so the
            ' check always follows the current LPocket.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch Ex As Exception

            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, Ex)

        End Try

    End Sub

    ''' <summary>
    ''' Skirt rules apply a style-name pass first and then a waist pass to every style. The two
    ''' passes add together, and hiding an item twice is harmless.
    ''' </summary>
    Friend Sub VELROVEXSetIntegratedSkirtPocketsVisible()

        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Styles not named in any list reach the empty Case Else, so only the waist pass can
            ' affect them.
            Select Case udtStyleText.LStyle

                Case "Classic", "Trouser Pleats", "Gored", "Jeans", "Hip Hugger", "Yoked", "A-Line", "Puzzle", "Inset Hem", "Tiered", "Flounced", "Chevron"

                    'no change

                Case "Paper Bag", "Knife Pleats", "Eight Panel", "Inset Panel"

                    ' For these four styles, Blouse, Shirt and Peplum are hidden as well. The
                    ' pocket test below therefore also resets codes 1, 2 and 8.
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'Blouse
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Shirt
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Peplum
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    'turn off pocket
                    Select Case udtStyle.LPocket

                        Case 1, 2, 4, 5, 6, 7, 8, 9, 10

                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select


                ' The same six items as the waist pass below. It differs only in being triggered
                ' by the style name.
                Case "Pull On", "Scarf Hem", "Asymmetrical", "Slinky", "Circle", "Handkerchief", "Box Pleats", "Gathered", "Sarong", "Crinoline", "Dirndl", "Petticoat", "Hoop Skirt"

                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    'turn off pocket
                    Select Case udtStyle.LPocket

                        Case 4, 5, 7, 9, 6, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                Case Else

            End Select

            ' Runs even for styles listed as "no change" above. Example: "Classic" with LWaist 3
            ' hides items 10, 4, 5, 7, 9 and 6, and resets a pocket of 6 to 0.
            Select Case udtStyle.LWaist

                Case 3, 5, 9, 11

                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Ruffle
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Princess Seam Set-In Vertical
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Triple Dart Wrist Yoke
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Stretch
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Hip Huggers
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Compound Princess Seam

                    Select Case udtStyle.LPocket

                        Case Is = 4, 5, 7, 9, 6, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"

                    End Select

                Case Else
                    'Do Nothing!

            End Select

            ' Runs after both passes, so a pocket reset by either pass is the one that gets
            ' checked.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch Ex As Exception

            ' Any failure in this method is reported under its own name. Hiding and resets done
            ' before the failure stay in place.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, Ex)

        End Try

    End Sub

End Module
