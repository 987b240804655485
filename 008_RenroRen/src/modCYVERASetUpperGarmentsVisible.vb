' Three routines drive a garment style editor from the chosen style name held in
' udtStyleText.UStyle. CYVERASetGarmentArmType fills in udtStyle's armhole, sleeve, raglan,
' hemline and waist-fit codes, keeping the matching udtStyleText strings in step. The two dart
' routines work on the first group of the galleryStyle gallery. They hide dart items that do not
' apply to the style, neckline, yoke or garment type, and may reset the dart code. Each then
' checks the gallery item that GetGalleryItemIndex maps the resulting dart code to. Errors are
' caught and passed to GeneralError with the method name.
Option Explicit On
Module modCYVERASetUpperGarmentsVisible
    ''' <summary>
    ''' Nothing in this module assigns bVisible, so every SetGalleryItemVisible call here passes
    ''' False; these routines only hide gallery items and never show one again.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Gallery position returned by GetGalleryItemIndex; shared by both dart routines and kept
    ''' between calls.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The New instance is replaced by group 0 of galleryStyle at the start of each dart routine.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    Friend Sub CYVERASetGarmentArmType()

        Try
            ' Styles not named in any Case leave ArmholeType and the sleeve fields as they already
            ' were, because this Select has no Case Else.
            Select Case udtStyleText.UStyle
                Case "Classic", "Box", "Cardigan", "Peplum", "Tail Coat", "Side Placket", "Panel", "Panel Shirt", "Bolero"
                    udtStyle.ArmholeType = 1
                ' Trench Coat also forces hemline sweep code 2, with its text set to "Flared" so
                ' both fields agree.
                Case "Trench Coat"
                    udtStyle.ArmholeType = 1
                    udtStyle.HemlineSweep = 2
                    udtStyleText.HemlineSweep = "Flared"
                Case "Blazer"
                    udtStyle.ArmholeType = 1
                Case "Tee Shirt", "Coveralls", "Dress Shirt", "Jeans", "Bike Shirt" '6.1.3 - added "Coveralls"
                    udtStyle.ArmholeType = 2
                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                Case "Classic Vest", "Bolero Vest", "Tank", "Formal Vest"
                    udtStyle.ArmholeType = 4
                Case "Banded Tank"
                    udtStyle.ArmholeType = 4
                Case "Leotard", "Bodysuit"
                    udtStyle.ArmholeType = 3
                ' Armhole types 5 through 8 each come with a fixed sleeve style, so the numeric
                ' code and its text are set together here.
                Case "Casual Shirt", "Caftan", "Casual", "Oversized Shirt", "Oversized", "Hoodie"
                    udtStyle.ArmholeType = 5
                    udtStyle.SleeveStyle = 20
                    udtStyleText.SleeveStyle = "Straight"
                Case "Straight Arm"
                    udtStyle.ArmholeType = 5
                    udtStyle.SleeveStyle = 20
                    udtStyleText.SleeveStyle = "Straight"
                Case "Dolman"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Raglan styles also set RaglanStyle 1, whose text is "One Piece".
                Case "Raglan", "Warm Up" '6.1.3 - added "Warm Up"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21 '6.1.3 - changed to Raglan
                    udtStyle.RaglanStyle = 1
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                Case "Kimono", "Hooded Wrap"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                ' Code 0 marks a garment without armholes; sleeve fields are left untouched.
                Case "Cape", "Overalls", "Wrap Shirt", "Poncho"
                    'No armholes

                    udtStyle.ArmholeType = 0
            End Select

            ' This second Select runs for every style, including ones unmatched above. Only the
            ' five vest and body styles get Fitted (1); every other name, even an empty one, gets
            ' Unfitted (2). For example, "Bodysuit" ends with ArmholeType 3 and WaistFit 1.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Formal Vest", "Bolero Vest", "Leotard", "Bodysuit"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                Case Else
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
            End Select

        Catch myErr As System.Exception
            ' The routine name comes from reflection for the error report; fields assigned before
            ' the failure keep their new values.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, myErr)
        End Try

    End Sub
    ''' <summary>
    ''' Hides front dart gallery items by style, then by front neckline, and checks the item for the
    ''' final FDarts code.
    ''' </summary>
    Friend Sub CYVERASetFrontDartsVisible()
        ' This lookup sits before the Try, so it is not reported through GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
        Try
            Select Case udtStyleText.UStyle

                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    ' Only Dolman and Kimono reset the front dart code; the other cases hide items
                    ' but keep the current FDarts.
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                Case "Peplum", "Tail Coat"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select
            ' Hiding adds up across both rules. A Peplum with FNeckline 2 loses item 4 from the
            ' style rule, then items 3 and 4 again here.
            If udtStyle.FNeckline <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End If
            ' The item is chosen after all hiding, from FDarts as it now stands.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch myErr As System.Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, myErr)
        End Try
    End Sub
    ''' <summary>
    ''' Hides back dart items in four passes: style, yoke seam, front neckline, then skirt garment
    ''' type. Later passes can override BDarts set by earlier ones.
    ''' </summary>
    Friend Sub CYVERASetBackDartsVisible()

        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
        Try
            Select Case udtStyleText.UStyle
                Case "Blazer"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '3.2.10 add these
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    ' Blazer, Box, Side Placket, Peplum and Tail Coat default to shoulder darts;
                    ' Tee Shirt, Dolman and Kimono default to none.
                    udtStyle.BDarts = enumBDarts.eShoulder
                    udtStyleText.BDarts = "Shoulder"

                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    udtStyle.BDarts = enumBDarts.eNone
                    udtStyleText.BDarts = "No Darts"

                Case "Side Placket", "Box"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '3.2.10 add these
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    udtStyle.BDarts = enumBDarts.eShoulder
                    udtStyleText.BDarts = "Shoulder"

                Case "Peplum", "Tail Coat"
                    '3.2.10 Add these
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    udtStyle.BDarts = enumBDarts.eShoulder
                    udtStyleText.BDarts = "Shoulder"

                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    udtStyle.BDarts = enumBDarts.eNone
                    udtStyleText.BDarts = "No Darts"
            End Select

            ' The yoke rule applies only to the three listed seam shapes; other seams leave this
            ' pass with no effect.
            If udtStyle.BYoke = True Then       'Ensure that all gallery items for back darts are not available for the Yoke styles
                Select Case udtStyle.YokeSeam
                    Case enumYokeSeam.eSCurve, enumYokeSeam.eSquare, enumYokeSeam.eSweep
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        udtStyle.BDarts = enumBDarts.eNone
                        udtStyleText.BDarts = "No Darts"
                End Select
            End If

            ' Scoop and square necklines hide items but do not change BDarts.
            Select Case udtStyle.FNeckline
                Case enumNecklineF.eScoop, enumNecklineF.eSquare ' 3.2.5 added eScoop
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
            End Select

            ' The skirt check runs last, so it wins over any earlier BDarts value.
            If giGarmentType = enumGarmentType.eSkirt Then
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                udtStyle.BDarts = enumBDarts.eNone
                udtStyleText.BDarts = "No Darts"
            End If

            ' Trace: a Blazer with BYoke True and YokeSeam eSquare first gets eShoulder, then the
            ' yoke pass hides 2 to 6, 8, 9 and 10 and resets to eNone. The item checked here is
            ' the one for eNone.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch myErr As System.Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, myErr)
        End Try
    End Sub

End Module
