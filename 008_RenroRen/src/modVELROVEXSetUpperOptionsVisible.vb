' Filters the option galleries of a garment styling screen. Each Sub takes the first group of
' galleryStyle, galleryOptions1 or galleryOptions2 and passes False for item indexes that do not
' fit the current choices in udtStyle, udtStyleText, udtCount and giGarmentType, resetting the
' matching style fields where needed. The hem and yoke Subs then look up the stored code with
' GetGalleryItemIndex and check that item, so any reset of a stored code must come before that
' lookup. The upper and sheath pleat Subs mostly pair each item index with one pleat flag and
' clear the flag along with the item, and all three pleat Subs catch errors into GeneralError. The
' Subs share the module fields GalleryGrp and iIndex, and each call overwrites them before use.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Module modVELROVEXSetUpperOptionsVisible

    'T0083 - Correct Yoke Exception(s) Code
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared working reference to the gallery group being filtered. Each Sub reassigns it to a
    ''' Groups(0) before any use, so the New instance created here is replaced before anything
    ''' touches it.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Nothing in this module assigns this field after its declaration, so every call that passes
    ''' it gives False. The three pleat Subs declare a local of the same name that shadows it.
    ''' </summary>
    Private bVisible As Boolean = False

    'This Sub sets visibility of all dress skirt hem shapes
    Friend Sub VELROVEXSetDressSkirtHemShapeVisible()

        ' Dress skirt hem shapes are filtered in the first group of galleryStyle. The visibility
        ' calls in this Sub only ever pass False, so each rule can only take items away, and the
        ' outcome is the union of every rule that matches.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        'Set Visibility Options to Invisible as starting point
        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        ' For "Wrap Dress", item 6 gets no call anywhere in this Sub, because the wrap block
        ' further down covers items 2 to 5 and 7 to 10 but not 6.
        If Not udtStyleText.UStyle = "Wrap Dress" Then
            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End If

        ' Hem shape code 8 also forces the sheath length to code 6 with the text "Floor" and calls
        ' VELROVEXResetPleats, the same step VELROVEXSetUpperHemShapeVisible takes. The numeric
        ' and text fields are set together so they stay in step.
        If udtStyle.HemShape = 8 Then
            udtStyle.SheathLenOption = 6
            udtStyleText.SheathLenOption = "Floor"
            Call VELROVEXResetPleats()
        End If
        'Small adjustments
        Select Case udtStyle.HemlineSweep
            ' Sweep codes 2 and 3 both remove item 8 here, while the upper hem Sub reacts to code
            ' 3 alone.
            Case 2, 3
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        End Select

        Select Case udtStyle.WaistFit
            Case 2
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        End Select

        Select Case udtStyle.LStyle
            Case 6
                ' Items 8 and 9 are dropped only when the lower style is 6 and the lower yoke is 3
                ' together; either condition on its own leaves both items untouched.
                If udtStyle.LYoke = 3 Then
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                End If
        End Select

        Select Case udtStyleText.UStyle
            Case "Wrap Dress"
                ' Items 2 and 4 repeat the calls made at the top of the Sub, so for this style
                ' items 2 to 5 and 7 to 10 all end with False.
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
        End Select


        ' The stored hem shape code is mapped to an item position, and that item is checked after
        ' all the filters and the floor-length reset. There is no Try here, so an exception from
        ' the lookup or from the Items indexer goes straight to the caller.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    'that sets Gathered Skirts hemline treatments visibility
    Friend Sub VELROVEXSetGatheredSkirtHemTreatmentsVisible()

        ' Gathered skirts keep only the items outside indexes 2 to 9 of this group; the calls
        ' below give each of items 2 to 9 False.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)

        ' A stored treatment above 1 falls back to code 0 with the text "None" before the lookup;
        ' for example, 4 becomes 0. Codes of 1 or less, negatives included, are kept as they are.
        If udtStyle.HemlineTreatment > 1 Then
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
        End If
        ' The lookup has to follow the reset above, otherwise the check would go to the item for
        ' the old code.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineTreatment)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    'This Sub sets visibility of all upper bodice hem shapes
    Friend Sub VELROVEXSetUpperHemShapeVisible()

        ' Upper bodice hem shapes are filtered in the first group of galleryStyle by garment type,
        ' style name, sweep, waist fit, closures, neckline and darts. Each block adds items that
        ' get False and never restores one.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case giGarmentType
            ' Garment types 2 and 4 lose item 8 and type 7 loses item 2. Any other type leaves the
            ' group as it is at this point.
            Case 2, 4
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            Case 7
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)

        End Select
        'Set Visibility Styles
        Select Case udtStyleText.UStyle
            ' Styles not named in this Select, an empty style text included, pass through with no
            ' style-based change.
            Case "Twist", "One Shoulder", "Criss Cross", "Asian", "Mock Wrap"
                Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            Case "Side Placket"
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            Case "Blazer"
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            Case "Wrap Dress"
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
        End Select
        'Small adjustments
        Select Case udtStyle.HemlineSweep
            Case 3
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        End Select

        Select Case udtStyle.WaistFit
            Case 2
                Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        End Select

        Select Case udtStyle.UClosure
            ' Upper closure codes 0, 5, 7 and 8 remove item 6. Several neckline codes below also
            ' remove item 6, so one call can reach it from more than one rule.
            Case 0, 5, 7, 8
                Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End Select

        Select Case udtStyle.BClosure
            ' Back closures 3 and 4 remove items 7 and 10.
            Case 3, 4
                Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
        End Select

        ' Neckline 8 removes the widest set, items 3, 4, 6, 9 and 10. Codes 12 to 14 remove items
        ' 3, 4 and 6, and codes 20 and 21 remove only item 6.
        Select Case udtStyle.FNeckline
            Case 8
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            Case 12, 13, 14
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            Case 20, 21
                Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End Select

        Select Case udtStyle.FDarts
            ' Front dart codes 8 to 13 and back dart codes 5 to 8 both lead to item 9, so a style
            ' with either one loses it.
            Case 8, 9, 10, 11, 12, 13
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
        End Select
        Select Case udtStyle.BDarts
            Case 5, 6, 7, 8
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
        End Select
        ' As in the dress skirt Sub, hem shape 8 forces floor length and resets pleats. This runs
        ' after all the filters and before the stored shape is checked.
        If udtStyle.HemShape = 8 Then
            udtStyle.SheathLenOption = 6
            udtStyleText.SheathLenOption = "Floor"
            Call VELROVEXResetPleats()
        End If
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Peplum codes decide the hemline treatment count flag: 1 and 2 turn it on and 3 to 9 turn it
    ''' off. Any other code, 0 included, leaves udtCount and the gallery untouched.
    ''' </summary>
    Friend Sub VELROVEXSetPeplumStylesEnabled()

        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        Select Case udtStyle.PeplumStyle
            Case 1, 2
                udtCount.HemlineTreatment = True
            Case 3, 4, 5, 6, 7, 8
                udtCount.HemlineTreatment = False
            ' Code 9 also disables the front and back belt items in the first group of
            ' galleryOptions2, clears both belt flags, and then refreshes the captions of items 1
            ' and 2 through VELROVEXChangeBeltsCaptions. Nothing in this Sub re-enables those
            ' items for codes 1 to 8.
            Case 9
                udtCount.HemlineTreatment = False
                Call SetGalleryItemEnabled(GalleryGrp, 1, False)  'Front Belt
                Call SetGalleryItemEnabled(GalleryGrp, 2, False)  'Back Belt
                udtStyle.BeltedFront = False
                udtStyle.BeltedBack = False
                Call VELROVEXChangeBeltsCaptions(GalleryGrp, 1)
                Call VELROVEXChangeBeltsCaptions(GalleryGrp, 2)
        End Select

    End Sub

    'This Sub sets the YokeSeam options when the user enters the Styling screen
    '   from the Options screen. 

    '   If YokeSeam = Chest then NumFTorsoDarts, FDarts and FNeck are set.
    '   If YokeSeam = Horizontal, NumFTorsoDarts is set, but FDarts is not
    Friend Sub VELROVEXSetYokeStylesEnabled()
        ' Holds the image file name passed to VELROVEXChangeGroupImages. Each branch sets it just
        ' before the call for slot 1, 2 or 3.
        Dim sGIFName As String = ""

        ' Without a front yoke, item 5 of the first group of galleryOptions1 gets False, and a
        ' stored yoke seam of 5 falls back to 1 with the text "Armscye", which is then checked.
        ' This runs before the Select below, so a seam of 5 with no front yoke takes the Case 1
        ' branch, not Case 5.
        If Not udtStyle.FYoke Then
            GalleryGrp = galleryOptions1.Gallery.Groups(0)
            Call SetGalleryItemVisible(GalleryGrp, 5, False)

            If udtStyle.YokeSeam = 5 Then
                udtStyle.YokeSeam = 1
                udtStyleText.YokeSeam = "Armscye"
                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.YokeSeam)
                GalleryGrp.Items(iIndex).Checked = True

            End If
        End If

        ' In this group, items 1 to 3 are the straight, curved and vee front yoke styles, matching
        ' the image slots passed to VELROVEXChangeGroupImages.
        GalleryGrp = galleryOptions2.Gallery.Groups(0)

        ' Each branch sets which of the three front yoke style items are enabled, updates the
        ' udtCount flags for torso darts, darts and neckline, and swaps the item images to match
        ' the seam. A seam code outside 1 to 5, such as 0, changes nothing, and the items and
        ' images keep whatever state they already had.
        Select Case udtStyle.YokeSeam
            Case 5
                Call SetGalleryItemEnabled(GalleryGrp, 1, True)  'Front Yoke Straight
                Call SetGalleryItemEnabled(GalleryGrp, 2, True)    'Front Yoke Curved
                Call SetGalleryItemEnabled(GalleryGrp, 3, True)       'Front Yoke Vee
                ' Inside this If, Not udtStyle.FYoke is always False, so the front dart count is
                ' switched off and front darts reset to code 0 with "No Darts". Without a front
                ' yoke, the front dart fields keep their values, and this branch never touches the
                ' back dart fields.
                If udtStyle.FYoke Then
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    udtCount.FDarts = Not udtStyle.FYoke
                End If
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                udtCount.FNeck = True
                sGIFName = "YokeTuxedoStraight.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 1)
                sGIFName = "YokeTuxedoCurved.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 2)
                sGIFName = "YokeTuxedoVee.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 3)
            Case 4
                ' Seam 4 disables all three style items and forces the yoke style to 1 with
                ' "Straight", so the final lookup uses code 1. It also turns off the dart and
                ' neckline counts and leaves the image slots unchanged.
                Call SetGalleryItemEnabled(GalleryGrp, 3, False)       'Front Yoke Vee
                Call SetGalleryItemEnabled(GalleryGrp, 2, False)       'Front Yoke Curved
                Call SetGalleryItemEnabled(GalleryGrp, 1, False)    'Front Yoke Straight
                udtStyle.YokeStyle = 1
                udtStyleText.YokeStyle = "Straight"
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                udtCount.FDarts = False
                udtCount.BDarts = False
                udtCount.FNeck = False
            Case 1 'Back and front yokes
                ' The armscye seam enables all three styles, turns on every count flag, and loads
                ' the armscye images into slots 1 to 3.
                Call SetGalleryItemEnabled(GalleryGrp, 1, True)  'Front Yoke Straight
                Call SetGalleryItemEnabled(GalleryGrp, 2, True)    'Front Yoke Curved
                Call SetGalleryItemEnabled(GalleryGrp, 3, True)       'Front Yoke Vee
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                udtCount.FDarts = True
                udtCount.BDarts = True
                udtCount.FNeck = True
                sGIFName = "YokeArmscyeStraight.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 1)
                sGIFName = "YokeArmscyeCurved.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 2)
                sGIFName = "YokeArmscyeVee.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 3)
            Case 3
                Call SetGalleryItemEnabled(GalleryGrp, 1, True)  'Front Yoke Straight
                Call SetGalleryItemEnabled(GalleryGrp, 2, True)    'Front Yoke Curved
                Call SetGalleryItemEnabled(GalleryGrp, 3, True)       'Front Yoke Vee
                'Clean up Current Selections if yoke 
                'and darts are truned on
                If udtStyle.FYoke Then
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    udtStyle.NumFTorsoDarts = 0   'reset darts
                    udtCount.FDarts = Not udtStyle.FYoke
                    udtCount.NumFTorsoDarts = Not udtStyle.FYoke
                End If
                If udtStyle.BYoke Then
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.NumBTorsoDarts = 0  'reset darts
                    udtCount.BDarts = Not udtStyle.BYoke
                    udtCount.NumBTorsoDarts = Not udtStyle.BYoke
                End If
                udtCount.FNeck = True
                sGIFName = "YokechestStraight.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 1)
                sGIFName = "YokeChestCurved.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 2)
                sGIFName = "YokeChestVee.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 3)
            Case 2 'one shoulder yoke (shirts and jeans)
                Call SetGalleryItemEnabled(GalleryGrp, 1, True)  'Front Yoke Straight
                Call SetGalleryItemEnabled(GalleryGrp, 2, True)    'Front Yoke Curved
                Call SetGalleryItemEnabled(GalleryGrp, 3, False)       'Front Yoke Vee
                ' Vee is disabled for the shoulder yoke, so a stored yoke style of 3 is moved to 1
                ' with "Straight" before the final lookup; other styles are kept.
                If udtStyle.YokeStyle = 3 Then
                    udtStyle.YokeStyle = 1
                    udtStyleText.YokeStyle = "Straight"
                End If
                ' Unlike the chest seam, only the dart codes and dart count flags are cleared
                ' here. The torso dart numbers stay, and their count flags are set to True a few
                ' steps below.
                If udtStyle.FYoke Then
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    udtCount.FDarts = Not udtStyle.FYoke
                End If
                If udtStyle.BYoke Then
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtCount.BDarts = Not udtStyle.BYoke
                End If
                udtCount.FNeck = True
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                ' Only slots 1 and 2 get new images; slot 3, disabled above, keeps whatever image
                ' it had.
                sGIFName = "YokeShoulderStraight.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 1)
                sGIFName = "YokeShoulderCurved.png"
                Call VELROVEXChangeGroupImages(GalleryGrp, sGIFName, 2)
        End Select

        ' The yoke style is checked in the group of galleryOptions2 after any reset in the
        ' branches above, even when its item was just disabled under seam 4.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.YokeStyle)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    Friend Sub VELROVEXSetUpperPleatOptionsVisible()

        ' Local False value that shadows the module field of the same name; it is only passed to
        ' SetGalleryItemVisible.
        Dim bVisible As Boolean = False

        ' Throughout this Try, item 1 goes with CFBoxPleat, 2 with CbBoxPleat, 3 with SsBoxPleat,
        ' 4 with FKickPleat and 5 with BKickPleat. Each time an item gets False, its flag is
        ' cleared too, so a pleat that can no longer be picked is not left set. Keep that pairing
        ' when adding a rule.
        Try

            'Start with all options invisible, then when the first style is open all visiable,
            'as the filters open they will close the pleat options that don't apply
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            'Closure 
            Select Case udtStyle.UClosure
                ' Upper closure codes 1 to 3, 7, 8 and 14 remove the CF box pleat, and codes 0 and
                ' 5 remove the front kick pleat. For example, closure 2 with front neckline 8 and
                ' garment type 4 leaves items 1 and 4 with False and both front flags cleared.
                Case 1, 2, 3, 7, 8, 14
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
                Case 0, 5
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
            End Select

            Select Case udtStyle.BClosure
                Case 0
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.BKickPleat = False
                Case 1, 2, 3, 4
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
            End Select

            Select Case udtStyle.FNeckline
                Case 7, 9, 10, 11, 12, 15, 18, 34
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
                Case 8, 13, 14, 20, 21, 29, 30
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.CFBoxPleat = False
                    udtStyle.FKickPleat = False
            End Select

            Select Case udtStyle.BNeckline
                ' Back neckline 7 or 14 removes only the CB box pleat, while 8 or 9 removes both
                ' back pleats.
                Case 7, 14
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
                Case 8, 9
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.CbBoxPleat = False
                    udtStyle.BKickPleat = False
            End Select

            Select Case udtStyle.CollarStyle
                Case 11, 33
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.CFBoxPleat = False
                    udtStyle.FKickPleat = False
            End Select

            '------------------------------------------------------------------------------------------------------------------------
            'Garment Type
            Select Case giGarmentType
                ' Garment types 2 and 5 lose both kick pleats, while type 4 loses only the front
                ' one.
                Case 2, 5
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.FKickPleat = False
                    udtStyle.BKickPleat = False
                Case 4
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
            End Select
            'Trained Style
            If udtStyle.TrainStyle = 1 Then
                ' A train style of 1 removes both back pleats, the same result that hem shape 8
                ' gives further down.
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                udtStyle.CbBoxPleat = False
                udtStyle.BKickPleat = False
            End If

            'Upper Hem Shape
            Select Case udtStyle.HemlineSweep
                Case 2, 3
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    udtStyle.SsBoxPleat = False
            End Select

            Select Case udtStyle.HemShape
                Case 8
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.CbBoxPleat = False
                    udtStyle.BKickPleat = False
            End Select

            Select Case udtStyle.FDarts
                Case 3, 16
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    udtStyle.SsBoxPleat = False
            End Select

            'These styles close the front with a kick pleat
            Select Case udtStyleText.UStyle
                ' The listed styles keep the side seam box pleat (item 3) because this Case is
                ' empty. Every other style text, an empty one included, removes it and clears
                ' SsBoxPleat; for example, "Blazer" falls to Case Else.
                Case "Classic", "Tee Shirt", "Sleeveless", "Tank",
                    "Yoked", "Jumper", "Dolman", "Raglan",
                    "Kimono", "Sundress", "Halter", "Twist",
                    "Peasant", "Strapless", "One Shoulder", "Strapped",
                    "Off Shoulder", "Scarf Wrap", "Inset Yoke", "Criss Cross"
                Case Else
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    udtStyle.SsBoxPleat = False
            End Select
            'This Sub sets CB Pleats options so that they
            'are visible if the back of the selected style
            'is any of the following closure.

            'Set up array of styles that use CBPleats

            Select Case udtStyleText.UStyle
                ' The three lists below, for the CF box pleat, the front kick pleat and the back
                ' kick pleat, are nearly the same as this one. "Pleated", "Wrap Dress", "Inset
                ' Yoke", "Dress Shirt" and "Wrap" appear in all three but not in this CB list, and
                ' "Camisole" appears only in the back kick list.
                Case "Kimono Robe", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                    "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                    "Waistband", "Bustier", "Victorian",
                    "Corset 1", "Corset 2", "Corset 3",
                    "Corset 4", "Corset 5", "Corset 6",
                    "Yoked Swing", "Jeans", "Bolero",
                    "Shrug", "Criss Cross", "Twist",
                    "Bib Top", "Strapless", "One Shoulder", "Asian",
                    "Scarf Wrap", "Belted",
                    "Bias Cut Slip", "Chemise"
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
            End Select
            '------------------------------------------------------------------------------------------------------------------------------
            'CF box pleat
            Select Case udtStyleText.UStyle
                Case "Kimono Robe", "Pleated", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                    "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                    "Wrap Dress", "Waistband", "Bustier", "Victorian",
                    "Corset 1", "Corset 2", "Corset 3",
                    "Corset 4", "Corset 5", "Corset 6",
                    "Yoked Swing", "Jeans", "Bolero",
                    "Shrug", "Inset Yoke", "Belted",
                    "Bias Cut Slip", "Chemise", "Criss Cross", "Twist",
                    "Bib Top", "Strapless", "One Shoulder", "Asian",
                    "Scarf Wrap", "Dress Shirt", "Wrap"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
            End Select
            '------------------------------------------------------------------------------------------------------------------------------
            'Upper skirt styles that use front kick pleat
            Select Case udtStyleText.UStyle
                Case "Kimono Robe", "Pleated", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                    "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                    "Wrap Dress", "Waistband", "Bustier", "Victorian",
                    "Corset 1", "Corset 2", "Corset 3",
                    "Corset 4", "Corset 5", "Corset 6",
                    "Yoked Swing", "Jeans", "Bolero",
                    "Shrug", "Inset Yoke", "Belted",
                    "Bias Cut Slip", "Chemise", "Criss Cross", "Twist",
                    "Bib Top", "Strapless", "One Shoulder", "Asian",
                    "Scarf Wrap", "Dress Shirt", "Wrap"
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
            End Select
            '------------------------------------------------------------------------------------------------------------------------------------
            'Back kick pleat
            Select Case udtStyleText.UStyle
                Case "Kimono Robe", "Pleated", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet",
                    "Evening Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Bolero Vest",
                    "Wrap Dress", "Waistband", "Bustier", "Victorian",
                    "Corset 1", "Corset 2", "Corset 3",
                    "Corset 4", "Corset 5", "Corset 6",
                    "Yoked Swing", "Jeans", "Bolero",
                    "Shrug", "Inset Yoke", "Belted",
                    "Bias Cut Slip", "Camisole", "Chemise", "Criss Cross", "Twist",
                    "Bib Top", "Strapless", "One Shoulder", "Asian",
                    "Scarf Wrap", "Dress Shirt", "Wrap"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.BKickPleat = False
            End Select
            '-------------------------------------------------------------
        Catch ex As Exception

            ' Errors are handed to GeneralError along with this Sub's name. Any items and flags
            ' changed before the failure stay changed.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)


        End Try

    End Sub

    'This Sub Sets the Sheath Pleat Options fromVisible the UI based on 
    '   garmetn types and Styles
    Friend Sub VELROVEXSetSheathPleatOptionsVisible()
        ' Local False value that shadows the module field; it is only passed to
        ' SetGalleryItemVisible.
        Dim bVisible As Boolean = False

        ' Uses the same item-to-flag pairing as the upper pleat Sub, with rules for sheaths. The
        ' back closure 4 branch below changes only visibility and leaves the flags alone.
        Try

            'Start with all options invisible, then when the first style is open all visiable,
            'as the filters open they will close the pleat options that don't apply
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            'Closure 
            Select Case udtStyle.UClosure
                ' Front closures 1, 2, 7 and 8 remove both front pleats, 0 and 5 only the kick
                ' pleat, and 3 only the CF box pleat.
                Case 1, 2, 7, 8
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
                    udtStyle.FKickPleat = False
                Case 0, 5
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
                Case 3
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
            End Select

            Select Case udtStyle.BClosure
                Case 0
                    ' Back closure 0 always removes the back kick pleat and also removes the CB
                    ' box pleat when the train style is 1. Closures 1 and 2 do the reverse: they
                    ' always remove the CB box pleat and remove the back kick pleat only with a
                    ' train.
                    If udtStyle.TrainStyle = 1 Then
                        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        udtStyle.CbBoxPleat = False
                    End If
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.BKickPleat = False
                Case 1, 2
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
                    If udtStyle.TrainStyle = 1 Then
                        Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        udtStyle.BKickPleat = False
                    End If
                Case 4
                    ' Closure 4 gives items 2 and 5 False without clearing CbBoxPleat or
                    ' BKickPleat.
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select


            Select Case udtStyle.FDarts
                Case 16
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    udtStyle.SsBoxPleat = False
            End Select
            'Sheath and Skirt Pleat options
            Select Case udtStyle.HemShape
                ' Hem shape 6 removes the front kick pleat, and shape 8 removes both kick pleats.
                Case 6
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
                Case 8
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.BKickPleat = False
                    udtStyle.FKickPleat = False
            End Select
            'Special cases names
            Select Case udtStyleText.UStyle
                'These Styles close with a kick pleat, Single Front Pleat,
                'a single back pleat and a CFBox Pleat
                'CB boxpleat is taken care of in the closure catigory above
                'Any different kickpleat styes will be closed with two separate 
                'Case statements
                Case "Classic", "Sleeveless", "Jumper", "Raglan",
                "Dolman", "Kimono", "Tee Shirt", "Tank", "Sundress", "Halter",
                "Twist", "Inset Yoke", "Criss Cross", "Yoked",
                "Peasant", "Strapless", "One Shoulder", "Strapped",
                "Off Shoulder", "Scarf Wrap", "Bolero", "Bolero Vest",
                "Classic Vest", "Pinafore Vest"
                ' Only the styles in the Case above keep the side seam box pleat. "Blazer", "Wrap
                ' Dress" or an empty style text all land here and lose it.
                Case Else
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    udtStyle.SsBoxPleat = False
            End Select
            '---------------------------------------------------------------------------------
            'This Sub sets CB Pleats options so that they
            'are visible if the back of the selected style
            'is any of the following closure.
            Select Case udtStyleText.UStyle
                Case "Wrap", "Criss Cross", "Twist", "Strapless",
                    "One Shoulder", "Asian", "Scarf Wrap", "Belted",
                    "Bias Cut Slip", "Chemise"
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
            End Select
            '----------------------------------------------------------------
            Select Case udtStyleText.UStyle
                ' A style can match several of these Selects. "Belted", for example, loses items
                ' 1, 2, 4 and 5 here and item 3 from the Case Else above, so no pleat item is left
                ' for it.
                Case "Wrap Dress", "Pleated", "Wrap", "Inset Yoke",
                    "Belted", "Bias Cut Slip", "Chemise", "Criss Cross",
                    "Twist", "Strapless", "One Shoulder", "Asian"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.CFBoxPleat = False
            End Select
            '----------------------------------------------------------------
            Select Case udtStyleText.UStyle
                Case "Wrap Dress", "Pleated", "Belted", "Bias Cut Slip",
                    "Chemise", "Kimono Robe"
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.FKickPleat = False
            End Select
            '---------------------------------------------------------------------

            Select Case udtStyleText.UStyle
                Case "Belted", "Bias Cut Slip", "Chemise"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.BKickPleat = False
            End Select
            '-----------------------------------------------------

        Catch ex As Exception

            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)


        End Try

    End Sub


    'This Sub sets the dress skirt pleat options visible



    Friend Sub VELROVEXSetDressSkirtPleatOptionsVisible()
        ' Local False value that shadows the module field; it is only passed to
        ' SetGalleryItemVisible.
        Dim bVisible As Boolean = False

        ' Unlike the other pleat Subs, this one changes only item visibility and clears no pleat
        ' flags, and its rules use the lower closure and lower style codes.
        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)
            'Closure 
            Select Case udtStyle.LClosure
                ' Lower closure 0 or 5 removes item 4 and closure 3 removes item 1, the same item
                ' numbers the sheath Sub uses for front closures.
                Case 0, 5
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Case 3
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select

            Select Case udtStyle.BClosure
                ' Back closure follows the sheath rules without the flag changes, and closure 4
                ' has no branch here.
                Case 0
                    If udtStyle.TrainStyle = 1 Then
                        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End If
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 1, 2
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.TrainStyle = 1 Then
                        Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    End If
            End Select


            ' Lower styles 4, 9, 10, 14, 18 and 19 lose item 3, and the next Select gives items 3,
            ' 4 and 5 False for styles 3, 7, 8, 11 to 13 and 15 to 17. The two code lists do not
            ' overlap, so each lower style matches at most one of them.
            Select Case udtStyle.LStyle
                Case 4, 9, 10, 14, 18,
                    19
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            Select Case udtStyle.LStyle
                Case 3, 7, 8, 11, 12,
                    13, 15, 16, 17
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select
            'Special case: Wrap Dress front pleat
            Select Case udtStyleText.UStyle
                ' The wrap dress loses items 1, 3 and 4 whatever its closure and lower style,
                ' while items 2 and 5 depend only on the back closure rules above.
                Case "Wrap Dress"
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select

        Catch ex As Exception

            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)


        End Try

    End Sub
    ''' <summary>
    ''' Passes the caller's value for items 0 and 1 of the first group of galleryOptions2, so unlike
    ''' the other Subs it can turn items back on as well as off. It changes no style fields and has
    ''' no Try, so errors go to the caller.
    ''' </summary>
    Friend Sub VELROVEXSetWaistPleatsEnabled(bEnabled As Boolean)
        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        Call SetGalleryItemEnabled(GalleryGrp, 0, bEnabled)  'Front Pleats
        Call SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)  'Back Pleats
    End Sub


End Module
