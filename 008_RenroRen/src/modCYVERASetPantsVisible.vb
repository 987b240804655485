''' <summary>
''' Narrows the pants style gallery so that it offers only choices that fit the current selection.
''' Each routine hides conflicting items in the first group of galleryStyle. If the stored code in
''' udtStyle is now hidden, it moves that code, and the matching text in udtStyleText, to a
''' fallback, then checks the gallery item for the final code. CYVERASetPantStylesVisible picks the
''' routine from a group name. CYVERASetPantCounts clears udtCount flags and rewrites dependent
''' choices, then reloads counts. It also sets WaistFit, which the closure routine reads later. The
''' routines share GalleryGrp and iIndex, and each visibility routine reassigns GalleryGrp before
''' use.
''' </summary>
Module modCYVERASetPantsVisible
   ''' <summary>
   ''' Holds the last result of GetGalleryItemIndex. Every routine overwrites it, so it is only
   ''' meaningful right after it is set.
   ''' </summary>
   Private iIndex As Integer = 0
   ''' <summary>
   ''' The New group here is replaced by galleryStyle.Gallery.Groups(0) at the start of each
   ''' visibility routine.
   ''' </summary>
   Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
   ''' <summary>
   ''' Nothing in this module assigns bVisible, so each call that passes it passes False, the same
   ''' as the literal False used in the closure routine.
   ''' </summary>
   Private bVisible As Boolean = False

   ''' <summary>
   ''' Fixes style choices that one group's selection rules out, then reloads the option counts.
   ''' Each branch that suppresses nothing calls CYVERALoadPantsOptionCounts, so the Waistline case can
   ''' reload up to three times.
   ''' </summary>
   Friend Sub CYVERASetPantCounts(sStyleGroup As String)
      Try
         ' The group names here ("Dart Style", "Pant Leg Style") differ from the ones
         ' CYVERASetPantStylesVisible matches. A name that matches no Case does nothing.
         Select Case sStyleGroup
            Case "Dart Style"
               ' Any Dart Style change forces leg style 1, whatever dart was chosen.
               udtStyle.PantLegStyle = 1
               udtStyleText.PantLegStyle = "Slim Cut"
               CYVERALoadPantsOptionCounts()
            Case "Waistline"
               ' The four Selects on LWaist are independent, so one waistline can match several.
               ' For example, LWaist 4 misses the first list and reloads, clears NumBWaistDarts,
               ' sets WaistFit 2, then misses the closure list and reloads again.
               Select Case udtStyle.LWaist
                  Case 3, 7, 12, 13
                     udtCount.NumFWaistDarts = False
                  Case Else
                     CYVERALoadPantsOptionCounts()
               End Select

               Select Case udtStyle.LWaist
                  Case 3, 4, 12, 13
                     udtCount.NumBWaistDarts = False
                  Case Else
                     CYVERALoadPantsOptionCounts()
               End Select

               Select Case udtStyle.LWaist
                  Case 3, 4, 7, 12, 13
                     ' CYVERASetPantsClosureVisibleByWaist reads WaistFit and keeps closure 21
                     ' visible only when it is 2. Changing this list changes which closures are
                     ' offered.
                     udtStyle.WaistFit = 2
                  Case Else
                     udtStyle.WaistFit = 1
               End Select

               ' Waistlines 3, 12 and 13 drop the closure to code 0. For waist 3 the closure
               ' routine hides only 9 and 10, so 0 stays checked.
               Select Case udtStyle.LWaist
                  Case 3, 12, 13
                     udtCount.LClosure = False
                     udtStyle.LClosure = 0
                     udtStyleText.LClosure = "No Closure"
                  Case Else
                     CYVERALoadPantsOptionCounts()
               End Select

            Case "Pant Leg Style"
               ' Leg styles 3 and 5 drop the hemline to 0 "None". This agrees with the hemline
               ' routine, which hides hemline 1 for leg styles 3, 4 and 5.
               Select Case udtStyle.PantLegStyle
                  Case 3, 5
                     udtCount.PantsHemline = False
                     udtStyle.PantsHemline = 0
                     udtStyleText.PantsHemline = "None"
                  Case Else
                     CYVERALoadPantsOptionCounts()
               End Select


               ' No reload follows this Select. For leg style 4 the reload in the Select above has
               ' already run before the length changes. For styles 3 and 5 no reload runs at all.
               Select Case udtStyle.PantLegStyle
                  Case 3, 4, 5
                     ' Any length below 4, including 0, becomes 5. For example, leg style 4 with
                     ' length 2 ends at 5 "Pant". Lengths 4 and 5 are kept, the same two the
                     ' PantLength visibility rule leaves shown.
                     If udtStyle.PantLenOption < 4 Then
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                     End If
               End Select

            Case "Hemline"
               ' Hemline 1 fixes the length at 5 and clears the length flag. Any other hemline
               ' just reloads the counts.
               Select Case udtStyle.PantsHemline
                  Case 1
                     udtCount.PantLenOption = False
                     udtStyle.PantLenOption = 5
                     udtStyleText.PantLenOption = "Pant"
                  Case Else
                     CYVERALoadPantsOptionCounts()
               End Select

         End Select

      Catch ex As Exception
         ' The error is reported and swallowed, so any udtStyle fields set before the exception
         ' keep their new values.
         Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
         GeneralError(sProcName, ex)
      End Try
   End Sub

   ''' <summary>
   ''' Dispatches on a gallery group name. Routines called from here that have no Try of their own
   ''' report their exceptions through this Catch.
   ''' </summary>
   Friend Sub CYVERASetPantStylesVisible(sStyleGroup As String)
      Try
         GalleryGrp = galleryStyle.Gallery.Groups(0)
         Select Case sStyleGroup
            Case "Waistline"
               CYVERASetPantWaistlinesVisibleByStyle()

            Case "NumFWaistDarts"
               ' Front dart items 0 and 3 are hidden only when LDarts is 2. For any other LDarts
               ' value, nothing is hidden and no item is checked.
               If udtStyle.LDarts = 2 Then
                  SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                  SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                  ' Both hidden codes fall back to 1. For example, NumFWaistDarts 3 becomes 1, and
                  ' item 1 is then checked.
                  If udtStyle.NumFWaistDarts = 0 Or udtStyle.NumFWaistDarts = 3 Then
                     udtStyle.NumFWaistDarts = 1
                  End If
                  iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumFWaistDarts)
                  GalleryGrp.Items(iIndex).Checked = True
               End If

            Case "Closure"
               Select Case udtStyleText.LStyle
                  ' Only these styles restrict closures. For any other style the closure gallery
                  ' keeps its current items and check.
                  Case "Classic", "Hip Huggers", "Classic Jeans", "Convertible", "Briefs", "Boyfriend", "No Sideseam", "No Ss Boyfriend"
                     CYVERASetPantsClosureVisibleByWaist()
               End Select

            Case "PantLegStyle"
               Select Case udtStyleText.LStyle
                  ' No Sideseam hides leg styles 1, 3 and 5 and moves them to 2. Chevron hides 2,
                  ' 4 and 5 and moves them to 1, so Chevron with leg style 4 ends at 1 "Slim Cut".
                  Case "No Sideseam"
                     SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                     Select Case udtStyle.PantLegStyle
                        Case 1, 3, 5
                           udtStyle.PantLegStyle = 2
                           udtStyleText.PantLegStyle = "Tapered"
                     End Select

                  Case "Chevron"
                     SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                     Select Case udtStyle.PantLegStyle
                        Case 2, 4, 5
                           udtStyle.PantLegStyle = 1
                           udtStyleText.PantLegStyle = "Slim Cut"
                     End Select
               End Select

               ' The check runs for every style, including ones with no rule above, so the stored
               ' leg style is always the checked item.
               iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)
               GalleryGrp.Items(iIndex).Checked = True

            Case "PantLength"
               Select Case udtStyleText.LStyle
                  Case "Chevron"
                     SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                     ' This runs only for Chevron, where items 1 to 3 are hidden. For example,
                     ' length 2 becomes 5 "Pant".
                     Select Case udtStyle.PantLenOption
                        Case 1, 2, 3
                           udtStyle.PantLenOption = 5
                           udtStyleText.PantLenOption = "Pant"
                     End Select
               End Select

               ' The leg style rule runs after the Chevron rule and hides the same items 1 to 3.
               ' Any length other than 4 or 5, including 0, becomes 5. For example, leg style 5
               ' with length 0 ends at 5.
               Select Case udtStyle.PantLegStyle
                  Case 3, 5
                     SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                     SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                     If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                     End If
               End Select
               iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLenOption)
               GalleryGrp.Items(iIndex).Checked = True

            Case "Hemline"
               CYVERASetPantHemlinesVisibleByStyle()

            Case "IntegratedPocket"
               CYVERASetIntegratedPantsPocketsVisible()
         End Select

      Catch ex As Exception
         Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
         GeneralError(sProcName, ex)
      End Try
   End Sub

   ''' <summary>
   ''' No Try here, so errors go to the caller. Called from CYVERASetPantStylesVisible, they are caught
   ''' there. Style rules run first, then dart rules. Both only hide items, so an item hidden by
   ''' either stays hidden, and the final check uses the value after both.
   ''' </summary>
   Friend Sub CYVERASetPantWaistlinesVisibleByStyle()
      ' The group is read again here so the routine also works when called directly rather than
      ' through CYVERASetPantStylesVisible.
      GalleryGrp = galleryStyle.Gallery.Groups(0)
      Select Case udtStyleText.LStyle
         ' Classic Jeans hides waistlines 2, 3, 4, 7, 12 and 13, and any of those codes falls back
         ' to 1 "Waistband".
         Case "Classic Jeans"
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            SetGalleryItemVisible(GalleryGrp, 12, bVisible)
            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            Select Case udtStyle.LWaist
               Case 2, 3, 4, 7, 12, 13
                  udtStyle.LWaist = 1
                  udtStyleText.LWaistline = "Waistband"
            End Select

         Case "Hip Huggers"
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            SetGalleryItemVisible(GalleryGrp, 12, bVisible)
            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            Select Case udtStyle.LWaist
               Case 3, 4, 7, 12, 13
                  udtStyle.LWaist = 1
                  udtStyleText.LWaistline = "Waistband"
            End Select

         Case "Panel", "Running Shorts"
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)

            Select Case udtStyle.LWaist
               ' Every code hidden above goes to 3, the full elastic waist. Codes 3 and 5
               ' match no reset and keep their value.
               Case 1, 2, 4, 6, 7, 13
                  udtStyle.LWaist = 3
                  udtStyleText.LWaistline = "Full Elastic"
               Case 3
               Case 5
            End Select

         Case "Briefs"
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            Select Case udtStyle.LWaist
               ' Briefs hides only waistline 2. The Case and its first assignment share a line
               ' through the colon, and the text line below still belongs to Case 2.
               Case 2 : udtStyle.LWaist = 1
                  udtStyleText.LWaistline = "Waistband"
            End Select

         Case "Sailor"
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
            SetGalleryItemVisible(GalleryGrp, 12, bVisible)

            Select Case udtStyle.LWaist
               Case 3, 6, 7, 12, 13
                  udtStyle.LWaist = 1
                  udtStyleText.LWaistline = "Waistband"
            End Select
      End Select

      ' The dart rule applies on top of any style rule. For example, Briefs with LWaist 7 and
      ' LDarts 2 passes the Briefs rule unchanged, then falls back here to 1 "Waistband".
      Select Case udtStyle.LDarts
         Case 2
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 12, bVisible)
            SetGalleryItemVisible(GalleryGrp, 13, bVisible)

            Select Case udtStyle.LWaist
               Case 3, 7, 12, 13
                  udtStyle.LWaist = 1
                  udtStyleText.LWaistline = "Waistband"
            End Select
      End Select

      ' The final LWaist, after both rules, decides which item is checked.
      iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
      GalleryGrp.Items(iIndex).Checked = True
   End Sub

   ''' <summary>
   ''' Has no Try, so exceptions go to the caller. Style rules run first, then leg style rules, and
   ''' both only hide items.
   ''' </summary>
   Friend Sub CYVERASetPantHemlinesVisibleByStyle()
      GalleryGrp = galleryStyle.Gallery.Groups(0)

      Select Case udtStyleText.LStyle
         ' These styles hide hemlines 1 and 5 and reset either to 0 "None". Boyfriend below hides
         ' only 1, so hemline 5 stays available there.
         Case "Sweat Pants", "Convertible", "Panel", "No Sideseam", "Sailor", "No Ss Boyfriend"
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            Select Case udtStyle.PantsHemline
               Case 1, 5
                  udtStyle.PantsHemline = 0
                  udtStyleText.PantsHemline = "None"
            End Select

         Case "Boyfriend"
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)

            Select Case udtStyle.PantsHemline
               Case 1
                  udtStyle.PantsHemline = 0
                  udtStyleText.PantsHemline = "None"
            End Select
      End Select

      ' Leg styles 3, 4 and 5 hide hemline 1 whatever the style. For example, Classic with leg
      ' style 4 and hemline 1 ends at 0 "None".
      Select Case udtStyle.PantLegStyle
         Case 3, 4, 5
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)

            Select Case udtStyle.PantsHemline
               Case 1
                  udtStyle.PantsHemline = 0
                  udtStyleText.PantsHemline = "None"
            End Select
      End Select

      ' The check uses the hemline left after both rules.
      iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
      GalleryGrp.Items(iIndex).Checked = True
   End Sub

   ''' <summary>
   ''' Works in three stages: by waistline, then by style, then by WaistFit. A later stage can move
   ''' a closure that an earlier stage kept. For example, Hip Huggers at waist 1 with closure 22
   ''' passes the waist stage, then becomes 3 "Front Zipper" in the style stage.
   ''' </summary>
   Friend Sub CYVERASetPantsClosureVisibleByWaist()
      Try
         GalleryGrp = galleryStyle.Gallery.Groups(0)
         ' Waistlines 1, 2 and 6 hide closures 0 and 21. Waistlines not listed, such as 12, hide
         ' nothing in this stage.
         Select Case udtStyle.LWaist
            Case 1, 2, 6
               SetGalleryItemVisible(GalleryGrp, 0, bVisible)
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)

               Select Case udtStyle.LClosure
                  Case 0, 21
                     udtStyle.LClosure = 3
                     udtStyleText.LClosure = "Front Zipper"
               End Select

            Case 3
               SetGalleryItemVisible(GalleryGrp, 9, False)
               SetGalleryItemVisible(GalleryGrp, 10, False)

               Select Case udtStyle.LClosure
                  Case 9, 10
                     udtStyle.LClosure = 0
                     udtStyleText.LClosure = "No Closure"
               End Select

            ' Waist 7 hides front zipper 3 along with 9, 10 and 21, so its fallback is 4 "Back
            ' Zipper" rather than 3.
            Case 7
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)
               SetGalleryItemVisible(GalleryGrp, 3, False)
               SetGalleryItemVisible(GalleryGrp, 9, False)
               SetGalleryItemVisible(GalleryGrp, 10, False)
               Select Case udtStyle.LClosure
                  Case 3, 9, 10, 21
                     udtStyle.LClosure = 4
                     udtStyleText.LClosure = "Back Zipper"
               End Select

            ' Waist 4 hides back zipper 4 instead, so closures 4 and 21 fall back to 3 "Front
            ' Zipper".
            Case 4
               SetGalleryItemVisible(GalleryGrp, 4, False)
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)

               Select Case udtStyle.LClosure
                  Case 4, 21
                     udtStyle.LClosure = 3
                     udtStyleText.LClosure = "Front Zipper"
               End Select

            Case 13
               SetGalleryItemVisible(GalleryGrp, 9, False)
               SetGalleryItemVisible(GalleryGrp, 10, False)
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)

               Select Case udtStyle.LClosure
                  Case 9, 10, 21
                     udtStyle.LClosure = 3
                     udtStyleText.LClosure = "Front Zipper"
               End Select
         End Select

         ' The style stage hides closures 21 and 22 for these styles. The No Sideseam styles also
         ' hide 5. Any hidden code falls back to 3.
         Select Case udtStyleText.LStyle
            Case "Hip Huggers"
               SetGalleryItemVisible(GalleryGrp, 22, bVisible)
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)

               Select Case udtStyle.LClosure
                  Case 21, 22
                     udtStyle.LClosure = 3
                     udtStyleText.LClosure = "Front Zipper"
               End Select

            Case "No Sideseam", "No Ss Boyfriend"
               SetGalleryItemVisible(GalleryGrp, 22, bVisible)
               SetGalleryItemVisible(GalleryGrp, 21, bVisible)
               SetGalleryItemVisible(GalleryGrp, 5, bVisible)

               Select Case udtStyle.LClosure
                  Case 5, 21, 22
                     udtStyle.LClosure = 3
                     udtStyleText.LClosure = "Front Zipper"
               End Select
         End Select

         ' WaistFit comes from CYVERASetPantCounts: it is 2 only for waistlines 3, 4, 7, 12 and 13.
         If udtStyle.WaistFit <> 2 Then
            ' This stage runs last, so when WaistFit is not 2, closure 21 stays hidden whatever
            ' the earlier stages did.
            SetGalleryItemVisible(GalleryGrp, 21, bVisible)
            If udtStyle.LClosure = 21 Then
               udtStyle.LClosure = 3
               udtStyleText.LClosure = "Front Zipper"
            End If
         End If


         ' The check uses the closure left after all three stages.
         iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
         GalleryGrp.Items(iIndex).Checked = True

      Catch ex As Exception
         Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
         GeneralError(sProcName, ex)
      End Try
   End Sub

End Module
