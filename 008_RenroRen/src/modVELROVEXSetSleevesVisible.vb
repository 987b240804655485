' Keeps a garment's sleeve settings consistent with each other. It resets the sleeve codes and
' their labels to defaults, and derives the udtCount component flags from the chosen sleeve style,
' seam, hem and cuff. It also passes False to SetGalleryItemVisible for DevExpress ribbon gallery
' choices that do not fit the current style, moving a current choice that was hidden back to a
' default. The routines share the global records udtStyle (numeric codes), udtStyleText (matching
' labels) and udtCount, plus the module's GalleryGrp. Several routines rewrite SleeveStyle,
' SleeveLenOption, SleeveSeam, SleeveHemShape or SleeveCuff, which others read, so results depend
' on call order, as noted at each routine; most routines send exceptions to GeneralError with
' their own name.
Imports System.Reflection
Imports DevExpress.XtraBars.Ribbon

Module modVELROVEXSetSleevesVisible

    ''' <summary>
    ''' Private to this module and never reassigned in it, so it stays False.
    ''' VELROVEXSetSleeveLengthVisible, VELROVEXSetSleeveSeamVisible and
    ''' VELROVEXSetSleeveCuffsVisible pass it directly, so every SetGalleryItemVisible call in them
    ''' passes False.
    ''' </summary>
    Private bVisible As Boolean = False
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared target for the visibility routines. Each of them reassigns it to group 0 of
    ''' galleryStyle or galleryOptions2 before its first SetGalleryItemVisible call, so it points at
    ''' whichever group the most recent routine used.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup

    ''' <summary>
    ''' Writes one default set of sleeve codes into udtStyle and the label for each into
    ''' udtStyleText. The pairs must stay in step because the other routines here fall back to the
    ''' same pairs when they clear a hidden choice: length 4 "Wrist", seam 1 "Tapered", hem 1
    ''' "Straight" and cuff 0 "No Cuff". Changing one side alone leaves code and label disagreeing.
    ''' </summary>
    Friend Sub VELROVEXResetSleeveSettings()

        ' Leaves SleeveStyle, ArmholeType and every udtCount flag as they were, so the count
        ' routines have to run again for the flags to reflect these defaults.
        With udtStyle
            '******************
            'WARM UP
            '******************
            'COMMON SLEEVE
            .SleeveCuff = 0
            ' The cuff code 0 set just above is not in the cuff list of
            ' VELROVEXSetSleevePlacketCounts, so running that routine after a reset sets the
            ' placket flag False.
            .SleevePlacket = 0
            .SleeveHemShape = 1
            .SleeveGodetStyle = 1
            .SleevePleat = 1
            .SleeveSeam = 1
            .RaglanStyle = 1
            .SleeveLenOption = 4
        End With

        'COMMON SLEEVE
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"

    End Sub

    ''' <summary>
    ''' Derives udtCount flags from udtStyle.SleeveStyle in three separate Selects (detachable,
    ''' underarm gusset, then the component set), and finally lets the hem shape override the cuff
    ''' flag. The third Select writes only the flags named in the matching Case; the others keep
    ''' whatever an earlier call left. Style 27 has no Case there, so it leaves all of that Select's
    ''' flags unchanged, as does any code outside 0 to 47.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveComponentCounts()
        '==========================================================
        '| Description:  Sets the sleeve components on/off that should be present on the
        '|               block based upon current settings.
        '==========================================================

        Try

            'Sets detachable sleeves      
            Select Case udtStyle.SleeveStyle
                ' VELROVEXSetSleeveStylesVisible writes style 21 for armhole type 6 and 22 for
                ' type 7, so the detachable flag follows that assignment only when this routine
                ' runs afterward.
                Case 2, 20, 21, 22
                    udtCount.SleeveDetachable = True
                Case Else
                    udtCount.SleeveDetachable = False
            End Select

            'sets the UNDERARM gusset counts
            Select Case udtStyle.SleeveStyle
                ' The continuation joins both lines into one list of 29 styles; any other code,
                ' including 0, 1 and 4, gets no gusset.
                Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 24, _
                26, 30, 32, 33, 34, 35, 36, 38, 41, 44, 46, 47
                    udtCount.SleeveGusset = True
                Case Else
                    udtCount.SleeveGusset = False
            End Select

            Select Case udtStyle.SleeveStyle

                ' These styles switch off cuff, length, hem, seam and placket together; the raglan
                ' style flag is not written here.
                Case 0, 1, 4, 7, 16, 19, 25, 31, 37, 39, 40, 43
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False

                ' Placket is not written here, nor in several later Cases such as 10, 17 and 44,
                ' so it keeps its prior value, which VELROVEXSetSleevePlacketCounts derives from
                ' the cuff code.
                Case 2, 3, 8, 11, 38, 42
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                Case 44
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = True
                Case 6, 15, 22, 23, 26, 36, 41, 47
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                Case 5, 34
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                ' Example: style 10 gives SleeveDetachable False and SleeveGusset True, because 10
                ' is in the gusset list, then cuff, hem and seam True with length False. With
                ' SleeveHemShape 6, the last Select still turns the cuff flag off.
                Case 10
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                ' Style 45 is the only Case that touches closure state. It clears the BClosure
                ' flag and forces the closure code to 0 with its "No Closure" label, so choosing
                ' this style replaces any earlier closure choice.
                Case 45
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                    udtCount.BClosure = False
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                Case 12, 13, 28
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 14, 18, 35, 46
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                Case 17
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = True
                Case 20
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    udtCount.SleevePlacket = False
                ' The only Case that writes SleeveRaglanStyle, so for every other style that flag
                ' keeps its earlier value. For UStyle "Warm Up", hem, seam and raglan style are
                ' switched back off right after being set, leaving only cuff and length on.
                Case 21
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    udtCount.SleeveRaglanStyle = True
                    If udtStyleText.UStyle = "Warm Up" Then
                        udtCount.SleeveHemShape = False
                        udtCount.SleeveSeam = False
                        udtCount.SleeveRaglanStyle = False
                    End If
                Case 24
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 32, 33
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 9, 29
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 30
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
            End Select

            'Turn the CUFF parameter off if bpws is a cap sleeve
            Select Case udtStyle.SleeveHemShape
                ' Runs after the style Select, so hem shapes 5 to 8 clear the cuff flag whatever
                ' the style set. Example: style 2 with hem 7 ends with SleeveCuff False.
                Case 5, 6, 7, 8
                    udtCount.SleeveCuff = False
            End Select

        Catch ex As Exception
            ' Takes this method's name by reflection for the error report. After GeneralError
            ' returns, the routine ends with whatever flags were written before the failure.
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Limits the sleeve style gallery to styles that fit the armhole and then the garment style.
    ''' Two Selects run in turn, on udtStyle.ArmholeType and then on udtStyleText.UStyle, and the
    ''' second only adds to the items the first passed False. Every call passes the local bVisible,
    ''' which shadows the module field and is also False. Armhole types 4 and 6 to 9 also overwrite
    ''' udtStyle.SleeveStyle; its udtStyleText label is not changed here.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveStylesVisible()
        '=============================================
        Dim bVisible As Boolean = False

        ' This lookup is outside the Try, so an exception from it goes to the caller instead of
        ' GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try
            Select Case udtStyle.ArmholeType
                    'NONE (Strapless) #40
                    'HALF (Cap)    #20
                    'TRADITIONAL (Poncho)  #27
                    'RAGLAN     #4
                    'GOLF POLO  #43

                Case 1
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    ' VB's Or evaluates all four tests, and any one being true hides item 27.
                    ' Example: giGarmentType 2 with FNeckline 21 still hides it.
                    If giGarmentType = 4 Or udtStyleText.UStyle = "Yoked" Or udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 21 Then 'yoke sleeve, portrait top 
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    End If
                    If udtStyle.FDarts = 10 Then 'Princess
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    End If

                Case 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)          'Cap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)         'Yoke
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)          'One Pc
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)         'Petal
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)        'Bell
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)        'Oversize
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)        'Push-Up
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)        'Two Pc
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)        'Set-In
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)        'Gather Slv Wthout Drapery
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)        'Juliet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)        'Puff
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)        'No Sleeve
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)        'Wing
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)        'Split
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)        'Poncho

                    ' Only armhole type 2 has this extra list. Among items 1 to 47, a "Trench
                    ' Coat" with armhole type 2 keeps only 2, 6, 9, 21 to 24, 30, 39, 41, 44, 46
                    ' and 47 after this routine, since the UStyle Select below has no Case for it.
                    If udtStyleText.UStyle = "Trench Coat" Then
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    End If

                ' Type 3 passes False for 32 items, leaving 1, 2, 6, 7, 9, 11, 17, 21 to 24, 30,
                ' 36, 39 and 44 among items 1 to 47 before the UStyle Select adds more.
                Case 3
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)          'Cap
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)          'One Pc
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)          'Kimono
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)         '2 Pc Combo
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)         'Yoke
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)         'Uneven No Drape
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)         'Petal
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)        'Bell
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)        'Oversize
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)        'Sq 1 Pc
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)        'Sq 1 Pc Quick
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)        'Single bbell Dolman
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)        'Puff Kimono
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)        'Push-up
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)        'Two Pc
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)        'Set-in
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)        'Uneven Shapes
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)        'Uneven 2pc
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)        'Yoked Gather Slv Wthout Drape
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)        'Yoked
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)        'Yoked, Counter-Lined
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)        'Juliet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)        'Puff
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)        'Split Top Dolman
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)        'Yoke, Drape
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)        'Yoke, No Drape
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)        'Yoke, Push Up
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)        'Bubble
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)        'No Sleeve
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)        'Wing
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)        'Split
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)        'Poncho

                ' Raglan armholes force style 1 and then pass False for 41 items, so among 1 to 47
                ' only 1, 21 to 24 and 39 are left untouched.
                Case 4
                    'RAGLAN
                    '***********************
                    udtStyle.SleeveStyle = 1 'sleeve style is one piece 

                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)

                ' Type 5 also passes False for item 1 but not for 20, so among 1 to 47 it leaves
                ' 20 to 24 and 39; SleeveStyle is not changed for this type.
                Case 5  '2/3 Sleeve
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)

                ' Types 6 to 9 map in order to styles 21 to 24 and pass False for no item.
                ' Example: armhole 8 sets style 23. VELROVEXSetSleeveComponentCounts reads
                ' SleeveStyle, so its flags follow this change only when it runs after this
                ' routine.
                Case 6 '1/2 Gown
                    udtStyle.SleeveStyle = 21
                Case 7 '4/5 
                    udtStyle.SleeveStyle = 22
                Case 8 '7/8 length  
                    udtStyle.SleeveStyle = 23
                Case 9 '9/10 length 
                    udtStyle.SleeveStyle = 24
            End Select

            ' Runs for every armhole type after the Select above, so its items add to those
            ' already passed False. "Off Shoulder" leaves only 21 to 24, 38, 40 and 42 among 1 to
            ' 47, and with armhole type 4 or 5 only 21 to 24.
            Select Case udtStyleText.UStyle
                Case "One Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Victorian"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 46, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 47, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Hides length choices 1 and 2 for the listed styles and for "Shrug". If either one is the
    ''' current selection, it becomes 4 "Wrist", the same default as VELROVEXResetSleeveSettings. Gallery
    ''' item numbers here match SleeveLenOption codes.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveLengthVisible(ByVal sStyleGroup As String)
        'ARM SHAPE TAB/SLEEVE SHAPE TAB & GalleryItemVisible 
        '=======================================================
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try
            ' The style list and the "Shrug" test are separate Selects, so both can act on one
            ' call; the second then finds the length already at 4. Example: style 30 with
            ' SleeveLenOption 2 ends at 4 "Wrist", while a length of 3 is kept.
            Select Case udtStyle.SleeveStyle
                Case 9, 15, 30, 34, 41
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If
            End Select
            Select Case udtStyleText.UStyle
                Case "Shrug"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If
            End Select
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Passes False for seam gallery items that do not fit the sleeve style or the chosen length,
    ''' and moves a hidden current seam back to 1 "Tapered", the VELROVEXResetSleeveSettings
    ''' default. The style Select runs first and the length Select second, so in one call both can
    ''' hide items and either can reset the seam.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveSeamVisible(ByVal sStyleGroup As String)
        'ARM SHAPE TAB/SLEEVE SHAPE TAB & GalleryItemVisible 
        '=======================================================
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try
            Select Case udtStyle.SleeveStyle
                ' Example: style 10 with SleeveSeam 5 hides items 4 and 5 and moves the seam to 1.
                ' Seam 6 stays open for this style unless the length Select below hides it.
                Case 10
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
                ' Styles 17 and 20 also hide seam 6 and reset it the same way as 4 and 5.
                Case 17, 20
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
                ' Style 21 is narrowed only when UStyle is "Raglan"; for any other UStyle this
                ' Select leaves its seams untouched.
                Case 21
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        Select Case udtStyle.SleeveSeam
                            Case 4, 5
                                udtStyle.SleeveSeam = 1
                                udtStyleText.SleeveSeam = "Tapered"
                        End Select
                    End If
                Case 38, 42
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                ' Style 44 hides seam 3 as well. Example: SleeveSeam 3 becomes 1 "Tapered", while
                ' seam 2 is kept.
                Case 44
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 3, 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
            End Select
            ' This reads SleeveLenOption, so a length reset by VELROVEXSetSleeveLengthVisible only
            ' counts here if that routine runs first. Lengths 1 to 3 hide seams 4 to 6 for every
            ' style.
            Select Case udtStyle.SleeveLenOption
                Case 1, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    ' Example: length 2 with seam 6 ends at seam 1, whatever the sleeve style.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
            End Select


        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' The placket applies only with cuff codes 1, 4, 12, 13, 14 and 19. VELROVEXSetSleeveCuffsVisible
    ''' can set SleeveCuff to 0, which turns the placket off, so run this after it. This routine has
    ''' no error handler of its own.
    ''' </summary>
    Friend Sub VELROVEXSetSleevePlacketCounts()
        '==========================================================
        '| Description
        '==========================================================
        Select Case udtStyle.SleeveCuff
            ' Example: cuff 12 sets the flag True; cuff 7, like any code not listed, sets it
            ' False.
            Case 1, 4, 12, 13, 14, 19
                udtCount.SleevePlacket = True
            Case Else
                udtCount.SleevePlacket = False
        End Select
    End Sub
    ''' <summary>
    ''' Lets the chosen sleeve seam override the length, hem and cuff flags. For seams 4, 5 and 6 it
    ''' also forces the length to 4 "Wrist" and the hem to 1 "Straight", the
    ''' VELROVEXResetSleeveSettings defaults, so any length or hem chosen earlier is replaced.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveHemShapeCounts()
        '==========================================================
        '| Description
        '==========================================================
        Dim bVisible As Boolean = False

        Try
            'Set juliet sleeve to no cuffs and straight hems if no seam is chosen.
            Select Case udtStyle.SleeveSeam
                ' Seams 4 and 5 keep the cuff flag on while locking length and hem. With the
                ' length now 4, the length 1 to 3 branch of VELROVEXSetSleeveSeamVisible no longer
                ' resets these seams on a later call. With the hem now 1, the cap-hem test in
                ' VELROVEXSetSleeveComponentCounts no longer clears the cuff flag.
                Case 4, 5
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveCuff = True
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                ' Seam 6 differs from 4 and 5 only in also turning the cuff flag off.
                Case 6
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveCuff = False
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                ' Any other seam switches all three flags on. Calling this after
                ' VELROVEXSetSleeveComponentCounts therefore replaces that routine's False values for
                ' these flags.
                Case Else
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveCuff = True
            End Select


        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Passes False for hem-shape gallery items that do not fit the seam, the sleeve style or the
    ''' raglan style. In the style Select it also moves a current hem that was hidden back to 1
    ''' "Straight". The three checks run in order, and each only adds to what is passed False.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveHemShapeVisible(ByVal sStyleGroup As String)

        'ARM SHAPE TAB/SLEEVE SHAPE TAB & GalleryItemVisible 
        '=======================================================
        Dim bVisible As Boolean = False

        Try


            ' Unlike the other visibility routines here, this lookup is inside the Try, so a
            ' failure here reaches GeneralError.
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            'FEATURES TAB: HEMLINE SHAPE NOT VISIBLE IF SET IN SEAM NOT SELECTED
            If udtStyle.SleeveSeam <> 1 Then
                ' Any seam code other than 1, including 0, passes False for item 8.
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End If

            Select Case udtStyle.SleeveStyle
                ' For these styles only seam 3 matters: it hides hem 3 and moves a current hem 3
                ' to 1. Example: style 8 with seam 3 and hem 3 ends at hem 1 "Straight"; with seam
                ' 2 nothing changes here.
                Case 2, 3, 8, 10, 11, 17
                    Select Case udtStyle.SleeveSeam
                        Case 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                            End If
                    End Select
                ' Example: style 20 with hem 6 ends at hem 1. Hem 7 is kept, though
                ' VELROVEXSetSleeveComponentCounts still clears the cuff flag for it.
                Case 20
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Select Case udtStyle.SleeveHemShape
                        Case 6, 8
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                    End Select
                ' Styles 24 and 30 set the hem to 1 on every call, not only when the current hem
                ' is hidden, so any earlier hem choice for them is replaced.
                Case 24
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                Case 30
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
            End Select

            ' Applies on top of the style Select; raglan style 2 leaves only hem items 1 and 7
            ' among 1 to 8.
            If udtStyleText.UStyle = "Raglan" Then
                Select Case udtStyle.RaglanStyle
                    Case 2
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Passes False for cuff gallery items by sleeve style, then by seam, then by garment style,
    ''' and resets a current cuff that was hidden to 0 "No Cuff". The three Selects are independent,
    ''' so the style, the seam and the garment style can each narrow the same call.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveCuffsVisible(ByVal sStyleGroup As String)
        '=============================================
        '| enable/disable cuffs based on hem seam style
        '|
        '=============================================
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try


            Select Case udtStyle.SleeveStyle
                ' These styles set the cuff to 0 on every call, even when the current cuff is one
                ' of the items still shown. Example: style 14 with SleeveCuff 12 ends at 0, and a
                ' later VELROVEXSetSleevePlacketCounts turns the placket flag from True to False.
                Case 14, 15, 18, 29, 32, 33, 35
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                ' These styles hide only cuff 7 and reset the cuff only when 7 is the current one;
                ' cuff 12, for example, is kept.
                Case 9, 11, 17, 20, 26, 44, 46, 47
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If
            End Select
            ' This runs after the style Select, so seams 4 and 5 clear the cuff for every style.
            ' It can clear it even if VELROVEXSetSleeveHemShapeCounts left the cuff count flag on.
            Select Case udtStyle.SleeveSeam
                Case 4, 5
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
            End Select

            Select Case udtStyleText.UStyle
                ' "Warm Up" and "Poncho" drop cuff 7 whatever the sleeve style, with the same
                ' reset as the second style group above.
                Case "Warm Up", "Poncho"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Passes True for items 1 to 3 of the first galleryOptions2 group; these are the only True
    ''' values passed anywhere in this module. The routine reads no style state and has no Try, so
    ''' it gives the same result on every call and any exception goes to the caller.
    ''' </summary>
    Friend Sub VELROVEXSetSleeveGodetStylesVisible()
        'sleeve godet style
        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemVisible(GalleryGrp, 1, True)
        SetGalleryItemVisible(GalleryGrp, 2, True)
        SetGalleryItemVisible(GalleryGrp, 3, True)
    End Sub
End Module
