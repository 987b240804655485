''' <summary>
''' Keeps a garment style's neckline, closure and collar choices consistent with one another and
''' trims the style galleries to match. The Visible routines take item group 0 of a gallery and pass
''' bVisible for items that the numeric codes in udtStyle or the style name in udtStyleText rule
''' out. Several also replace a ruled-out choice, writing the code to udtStyle and its label to
''' udtStyleText together. The neckline and closure routines then check the item for the current
''' code through GetGalleryItemIndex. CYVERASetDesignerFrontNeckStyles and
''' CYVERASetNeckComponentCounts touch no gallery: the first rewrites collar and closure fields to
''' fit the front neckline, and the second sets udtCount flags from it. All routines share the
''' module fields, so each gallery routine reassigns GalleryGrp before using it.
''' </summary>
Module modCYVERASetNecklinesVisible

#Region "Variables Dimensions"

    ''' <summary>
    ''' Gallery position found for the current code and used to check that item; each routine
    ''' overwrites it, so it carries nothing from one call to the next.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Working group shared by every gallery routine here; each one reassigns it to Groups(0) of
    ''' its own gallery before use, so the instance created at load is replaced before it is ever
    ''' read.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Passed to every SetGalleryItemVisible call in this module, and nothing here assigns it, so
    ''' those calls always pass False. No routine in this module sets an item's visibility to True.
    ''' </summary>
    Dim bVisible As Boolean = False

#End Region

    ''' <summary>
    ''' Derives the udtCount panel flags from the front neckline. Example: FNeckline 12 forces
    ''' CollarStyle to 27 and ends with CollarRollType and CollarShawlType True, CollarLapelStyle
    ''' and CollarStyle False. FNeckline 11 with CollarStyle 26 ends with CollarRollType and
    ''' CollarLapelStyle True instead.
    ''' </summary>
    Friend Sub CYVERASetNeckComponentCounts()

        ' The four collar detail flags are cleared first on every call, so a flag set for an
        ' earlier neckline does not survive a change of neckline; only necklines 11 and 12 turn
        ' any of them back on.
        udtCount.CollarStyleline = False
        udtCount.CollarRollType = False
        udtCount.CollarShawlType = False
        udtCount.CollarLapelStyle = False

        ' Only Case Else recounts options through CYVERAGetOptionCount. The other branches only
        ' switch flags off, so any udtCount field they leave alone keeps the value it had before
        ' this call.
        Select Case udtStyle.FNeckline
            ' Each listed neckline turns off the panels it rules out and leaves the other flags
            ' unchanged.
            Case 33
                udtCount.BNeck = False
            Case 34
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            Case 11
                udtCount.BNeck = False
                udtCount.BClosure = False
                ' Only collar 26 gets the roll and lapel panels. Neckline 11 with collar 28, which
                ' CYVERASetDesignerFrontNeckStyles keeps, leaves them off.
                If udtStyle.CollarStyle = 26 Then
                    udtCount.CollarRollType = True
                    udtCount.CollarLapelStyle = True
                End If
            Case 12
                udtCount.BNeck = False
                udtCount.BClosure = False
                udtCount.CollarStyle = False
                ' This writes the style itself, not just a flag: neckline 12 always carries collar
                ' 27, and CYVERASetCollarStylesVisible sets the same code.
                udtStyle.CollarStyle = 27
                udtCount.CollarRollType = True
                udtCount.CollarShawlType = True
            Case 4, 17
                udtCount.BNeck = False
            ' Neckline 30 switches off both closure flags but leaves BNeck and CollarStyle as they
            ' were.
            Case 30
                udtCount.UClosure = False
                udtCount.BClosure = False
            Case 13, 14
                udtCount.UClosure = False
                udtCount.BClosure = False
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            Case Else
                ' CollarStyle is counted only for back neckline 1; any other back neckline turns
                ' the flag off.
                If udtStyle.BNeckline = 1 Then
                    udtCount.CollarStyle = CYVERAGetOptionCount("CollarStyle")
                Else
                    udtCount.CollarStyle = False
                End If
                udtCount.UClosure = CYVERAGetOptionCount("UClosure")
                udtCount.BClosure = CYVERAGetOptionCount("BClosure")
                udtCount.BNeck = CYVERAGetOptionCount("BNeck")
                udtCount.SleeveStyle = CYVERAGetOptionCount("SleeveStyle")
        End Select

        ' Runs after the Select, so a back yoke turns BNeck off even when Case Else has just
        ' counted options for it.
        If udtStyle.BYoke = True Then
            udtCount.BNeck = False
        End If

    End Sub

#Region "Front Necklines"

    ''' <summary>
    ''' Hides front necklines that conflict with the style name, front darts or a front yoke seam,
    ''' then checks the current neckline in the style gallery. For Classic Vest, Formal Vest,
    ''' Raglan, Leotard, Bodysuit and FDarts 1, a current neckline that was just hidden becomes 1
    ''' (Jewel) before the check. Any exception inside the Try goes to GeneralError with this
    ''' routine's name, and the remaining steps are skipped.
    ''' </summary>
    Friend Sub CYVERASetFrontNecklinesVisible()

        ' Taken outside the Try, so a failure here is not reported through GeneralError and
        ' reaches the caller.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' Matches the exact display text of the style; a name not listed here hides nothing in
            ' this step.
            Select Case udtStyleText.UStyle
                Case "Dress Shirt"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                Case "Peplum", "Tail Coat"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                Case "Classic Vest"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    ' Resets both the code and its label so udtStyle and udtStyleText stay in
                    ' step. The case list is the same set of codes hidden just above, so the
                    ' neckline left is not one of those.
                    Select Case udtStyle.FNeckline
                        Case 4, 13, 14, 30
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Formal Vest"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 4, 11, 13, 14, 30, 34
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Cape"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 4, 12, 13, 14, 17, 28, 30, 34
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Leotard", "Bodysuit"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 11, 12, 13, 14, 30, 34
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                    End Select
            End Select

            ' Darts 1 rules out necklines 4 and 17 for every style name. Example: a Casual Shirt
            ' with FNeckline 17 has item 17 hidden by the style step, and with FDarts 1 it also
            ' has FNeckline reset to 1 here.
            Select Case udtStyle.FDarts
                Case 1
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    Select Case udtStyle.FNeckline
                        Case 4, 17
                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"
                    End Select
            End Select

            ' YokeSeam is read only when FYoke is True, and seam codes other than 1, 2, 3 and 5
            ' hide nothing. This block changes no udtStyle field.
            If udtStyle.FYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 1
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    Case 2
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    ' Seam 3 hides fewer items than seams 1 and 2: necklines 28, 3, 16, 6 and 17
                    ' stay available.
                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    ' Seam 5 is the only seam here that hides neckline 33, and it does not hide 2.
                    Case 5
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                End Select
            End If

            ' These udtCount changes run after any reset to Jewel above, so they act on the final
            ' neckline.
            Select Case udtStyle.FNeckline
                Case 33, 34
                    udtCount.BNeck = False
            End Select

            ' Same rule as at the end of CYVERASetNeckComponentCounts: a back yoke turns BNeck
            ' off.
            If udtStyle.BYoke = True Then
                udtCount.BNeck = False
            End If

            ' Necklines 11, 12, 13, 14 and 30 are those for which CYVERASetDesignerFrontNeckStyles
            ' sets or adjusts UClosure; here the upper closure panel flag is turned off for them.
            Select Case udtStyle.FNeckline
                Case 11, 12, 13, 14, 30
                    udtCount.UClosure = False
            End Select

            ' The neckline code is mapped to a position through GetGalleryItemIndex rather than
            ' used as an item index directly.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' Reflection gives this routine's name for the error report.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites collar and closure fields in udtStyle and udtStyleText so they fit the chosen front
    ''' neckline; no gallery is touched. The first Select sets the closures a neckline needs. The
    ''' second Select undoes a surplice, band or diagonal upper closure left from a neckline that no
    ''' longer uses it. Example: a call with FNeckline 13 sets UClosure 13. A later call with
    ''' FNeckline 1 reaches the second Select with UClosure 13 and resets it to 1 Single Breasted,
    ''' with LClosure 1 and BClosure 0.
    ''' </summary>
    Friend Sub CYVERASetDesignerFrontNeckStyles()

        ' Back neckline 4 is dropped to 1 on every call, and Case 4, 17 below sets the code back
        ' to 4. So back neckline 4 remains only with front neckline 4 or 17.
        Select Case udtStyle.BNeckline
            Case 4
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
        End Select
        ' The collar is cleared, except collar 28 with front neckline 11. Only front necklines 11
        ' and 12 set a collar again below.
        If Not (udtStyle.FNeckline = 11 And udtStyle.CollarStyle = 28) Then
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = "No Collar"
        End If

        Select Case udtStyle.FNeckline
            Case 30
                ' Neckline 30 pairs with diagonal closure 12 on both the upper and lower closures.
                ' The second Select keeps 12 only while the neckline is 30.
                udtStyle.UClosure = 12
                udtStyle.LClosure = 12
                udtStyleText.UClosure = "Diagonal"
                udtStyleText.LClosure = "Diagonal"
            Case 4, 17
                udtStyle.BNeckline = 4
            Case 11
                ' A collar 28 kept by the check above is left alone; any other collar becomes 26.
                If udtStyle.CollarStyle <> 28 Then
                    udtStyle.CollarStyle = 26
                    udtStyleText.CollarStyle = "Notched"
                End If
                ' Upper closures 0, 7 and 8 become 1, and other upper closures are kept. The back
                ' closure is always cleared for this neckline.
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 12
                ' Neckline 12 always gets collar 27, matching CYVERASetNeckComponentCounts and
                ' CYVERASetCollarStylesVisible.
                udtStyle.CollarStyle = 27
                udtStyleText.CollarStyle = "Shawl"
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 13
                ' Surplice 13 goes on both the upper and lower closure; the second Select keeps it
                ' only while FNeckline is 13.
                udtStyle.UClosure = 13
                udtStyleText.UClosure = "Surplice"
                udtStyle.LClosure = 13
                udtStyleText.LClosure = "Surplice"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 14
                ' Band 14 goes on both the upper and lower closure; the second Select keeps it
                ' only while FNeckline is 14.
                udtStyle.UClosure = 14
                udtStyleText.UClosure = "Band"
                udtStyle.LClosure = 14
                udtStyleText.LClosure = "Band"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 34
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
        End Select

        ' Runs after the first Select, so a closure just set for neckline 13, 14 or 30 passes
        ' these checks unchanged. Only a leftover 12, 13 or 14 from another neckline is reverted.
        Select Case udtStyle.UClosure
            Case 14
                If udtStyle.FNeckline <> 14 Then
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Single Breasted"
                End If
            Case 13
                If udtStyle.FNeckline <> 13 Then
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Single Breasted"
                End If
            Case 12
                ' Diagonal closure 12 is allowed only with neckline 30. Leotard and Bodysuit fall
                ' back to upper closure 0 rather than 1, while LClosure becomes 1 for every style.
                If udtStyle.FNeckline <> 30 Then
                    Select Case udtStyleText.UStyle
                        Case "Leotard", "Bodysuit"
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                        Case Else
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Single Breasted"
                End If
        End Select

    End Sub

#End Region

#Region "Front Closures"

    ''' <summary>
    ''' Hides upper closures ruled out by the style name, the front neckline and the garment type,
    ''' then checks the current UClosure. UClosure is not changed here; it is checked as it stands.
    ''' </summary>
    Friend Sub CYVERASetFrontClosuresVisible()

        ' Taken outside the Try, so a failure here is not reported through GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyleText.UStyle
                ' Exact style-name match; these four names lose closure 0, and the vest, overalls
                ' and jeans names also lose 7 and 8.
                Case "Dress Shirt", "Trench Coat", "Peplum", "Tail Coat"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                Case "Classic Vest", "Overalls", "Jeans", "Formal Vest"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
            End Select

            ' Neckline 34 also hides closure 2. Necklines 11 and 12 hide closures 0, 7 and 8; this
            ' matches CYVERASetDesignerFrontNeckStyles, which moves UClosure 0, 7 and 8 to 1 for
            ' those necklines.
            Select Case udtStyle.FNeckline
                Case 3, 16, 17, 28
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 34
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 11, 12
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select
            ' Closure 15 stays available only for garment type 4 and is hidden for every other
            ' type.
            If giGarmentType <> 4 Then
                SetGalleryItemVisible(GalleryGrp, 15, bVisible)
            End If

            ' Mapped through GetGalleryItemIndex in the same way as the neckline check.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' Same reporting path as the neckline routine.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides back closures 2 and 4 when the style name, back neckline, back darts or back yoke
    ''' exclude them. It then clears a back closure that was hidden and checks the result. This
    ''' routine has no Try, so an exception here reaches the caller. Example: BNeckline 3 with
    ''' BClosure 2 hides both items, resets BClosure to 0, and checks the item for code 0.
    ''' </summary>
    Friend Sub CYVERASetBackClosuresVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case udtStyleText.UStyle
            Case "Raglan"
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            Case "Cape"
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        End Select

        ' Any back neckline other than 1 rules out both closures.
        If udtStyle.BNeckline <> 1 Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        End If

        ' Back darts 4 rule out both closures as well.
        If udtStyle.BDarts = 4 Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        End If

        ' A back yoke rules out closure 4 only; closure 2 stays available.
        If udtStyle.BYoke = True Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        End If

        ' Closures 2 and 4 are cleared when the checks above hid them, so after this call a
        ' hidden one is never the checked back closure.
        If (udtStyle.BClosure = 2 And (udtStyleText.UStyle = "Cape" Or udtStyle.BNeckline <> 1 Or _
                udtStyle.BDarts = 4)) Or _
           (udtStyle.BClosure = 4 And (udtStyleText.UStyle = "Raglan" Or udtStyleText.UStyle = "Cape" Or _
                udtStyle.BNeckline <> 1 Or udtStyle.BDarts = 4 Or udtStyle.BYoke = True)) Then
            ' The code and label are reset together. If a condition above is changed, the matching
            ' clause of this If must change with it, or a hidden closure can remain the checked
            ' one.
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
        End If

        ' After a reset, the item for code 0 is the one checked.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Enables items 1 and 2 of the third options gallery unless LapelStyle is 3. Example:
    ''' LapelStyle 2 enables both items, and LapelStyle 3 disables both.
    ''' </summary>
    Friend Sub CYVERASetCollarNotchShapeEnabled()

        Dim bEnabled As Boolean = False

        If udtStyle.LapelStyle <> 3 Then
            bEnabled = True
        End If

        GalleryGrp = galleryOptions3.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 2, bEnabled)

    End Sub

    ''' <summary>
    ''' The opposite pattern to CYVERASetCollarNotchShapeEnabled: items 1 to 3 of the second options
    ''' gallery are enabled only when ShawlType is 3. They are disabled for any other value,
    ''' including 0.
    ''' </summary>
    Friend Sub CYVERASetShawlCollarNotchesEnabled()

        Dim bEnabled As Boolean = False

        If udtStyle.ShawlType = 3 Then
            bEnabled = True
        End If

        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 2, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 3, bEnabled)

    End Sub

#End Region

#Region "Visibility Collar Styles"

    ''' <summary>
    ''' Hides collar styles that conflict with the front neckline, the upper closure, the garment
    ''' type and a front yoke. Only the branches for necklines 33, 1 and 12 change CollarStyle; the
    ''' other branches hide items and leave the current collar as it is. No item is checked in this
    ''' routine.
    ''' </summary>
    Friend Sub CYVERASetCollarStylesVisible()

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.FNeckline
                ' Neckline 33 forces collar 38 (Binding) in both code and label, and hides a long
                ' list of other collars.
                Case 33
                    udtStyle.CollarStyle = 38
                    udtStyleText.CollarStyle = "Binding"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                Case 1
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    ' Classic Vest, Tail Coat, Peplum and Trench Coat also lose collars 9, 11, 29
                    ' and 42; any other name hides nothing extra here.
                    Select Case udtStyleText.UStyle
                        Case "Classic Vest", "Tail Coat", "Peplum", "Trench Coat"
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                        Case Else
                    End Select
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    ' Clears the collar when it is one of the codes this branch hides for every
                    ' style name, writing the code and the label together.
                    Select Case udtStyle.CollarStyle
                        Case 18, 19, 20, 21, 26, 27, 28, 34
                            udtStyle.CollarStyle = 0
                            udtStyleText.CollarStyle = "No Collar"
                        Case Else
                    End Select
                Case 28
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  'binding
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                Case 3, 16
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                Case 2
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                Case 4
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                Case 6
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                ' Collars 0 and 38 are hidden as well, while 26 and 28 stay unless the style is
                ' Raglan, which also loses 28. This matches CYVERASetDesignerFrontNeckStyles,
                ' which gives neckline 11 collar 26 or keeps 28.
                Case 11
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    End If
                ' Collar 27 is not in this list; the code is set to 27 below, but the label is
                ' left as it was.
                Case 12
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    ' Neckline 12 always leaves CollarStyle at 27, as CYVERASetNeckComponentCounts
                    ' does.
                    udtStyle.CollarStyle = 27
            End Select

            ' The upper closure hides further collars. Closures 4, 5 and 6 and any unlisted code
            ' hide nothing in this step.
            Select Case udtStyle.UClosure
                Case 12
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case 7, 8
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case 2
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case 1, 3
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case 4

                Case 5

                Case 6

            End Select

            ' And binds tighter than Or, so this reads GarmentType 5 Or (UClosure not 0 And not
            ' 5). Example: garment type 3 with UClosure 5 skips the block, and with UClosure 1 it
            ' runs. Garment type 5 runs it whatever the closure.
            If (giGarmentType = 5) Or (udtStyle.UClosure <> 0) And (udtStyle.UClosure <> 5) Then
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                SetGalleryItemVisible(GalleryGrp, 20, bVisible)
            End If

            ' A front yoke hides 11, 42 and 23 whatever the closure or neckline.
            If udtStyle.FYoke = True Then
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)
            End If

        Catch ex As Exception
            ' Same reporting path as the neckline and front closure routines.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

#End Region

End Module
