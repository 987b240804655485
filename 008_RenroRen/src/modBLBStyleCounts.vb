''' <summary>
''' Loaders copy one table row per style into udtCount as True/False availability flags. The Set
''' routines then adjust udtCount, udtStyle and udtStyleText for the option group the user just
''' changed.
''' </summary>
Module modBLBStyleCounts

    Friend Sub BLBLoadActivewearOptionCounts()
        'Purpose:  Sets Activewear garment option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            ' The Tag is matched against the numeric upper-style code. The pants and skirt loaders
            ' key on the lower-style code instead.
            Sql = "SELECT * FROM ActivewearOptionCounts WHERE Tag = " & udtStyle.UStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    ' Fill opens the closed connection and closes it again. The first matching row is used
                    ' and any further rows are ignored.
                    da.Fill(Rst)
                End Using
            End Using
            ' With no matching row the method returns before anything changes, including the fixed
            ' False and True values further down. The Finally block still disposes Rst.
            If Rst.Rows.Count = 0 Then Exit Sub

            Rs = Rst.Rows(0)

            ' Only non-null columns overwrite a count. A null column keeps whatever value udtCount
            ' already held from an earlier style or group.
            If Not IsDBNull(Rs("ULength")) Then udtCount.ULength = CBool(Rs("ULength"))
            If Not IsDBNull(Rs("FNeck")) Then udtCount.FNeck = CBool(Rs("FNeck"))
            If Not IsDBNull(Rs("BNeck")) Then udtCount.BNeck = CBool(Rs("BNeck"))
            If Not IsDBNull(Rs("CbShape")) Then udtCount.CbBackStyle = CBool(Rs("CbShape"))
            If Not IsDBNull(Rs("Closure")) Then udtCount.UClosure = CBool(Rs("Closure"))
            If Not IsDBNull(Rs("WaistFit")) Then udtCount.WaistFit = CBool(Rs("WaistFit"))
            If Not IsDBNull(Rs("Length")) Then udtCount.SheathLenOption = CBool(Rs("Length"))
            If Not IsDBNull(Rs("FDarts")) Then udtCount.FDarts = CBool(Rs("FDarts"))
            If Not IsDBNull(Rs("BDarts")) Then udtCount.BDarts = CBool(Rs("BDarts"))
            If Not IsDBNull(Rs("CollarStyle")) Then udtCount.CollarStyle = CBool(Rs("CollarStyle"))
            If Not IsDBNull(Rs("SleeveStyle")) Then udtCount.SleeveStyle = CBool(Rs("SleeveStyle"))

            If Not IsDBNull(Rs("HemlineSweep")) Then udtCount.HemlineSweep = CBool(Rs("HemlineSweep"))
            If Not IsDBNull(Rs("HemlineShape")) Then udtCount.HemShape = CBool(Rs("HemlineShape"))
            If Not IsDBNull(Rs("HemlineTreatment")) Then udtCount.HemlineTreatment = CBool(Rs("HemlineTreatment"))

            'Initialize all remaining Activewear option counts to False
            udtCount.LStyle = False
            udtCount.LDarts = False
            udtCount.SleeveSeam = False
            udtCount.SleeveHemShape = False
            udtCount.SleevePlacket = False
            udtCount.SleeveCuff = False

            'Pant Pocket
            udtCount.LPocket = True


        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Sub BLBLoadSwimwearOptionCounts()
        'Purpose:  Sets swimwear option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            Sql = "SELECT * FROM SwimwearOptionCounts WHERE Tag = " & udtStyle.UStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            If Rst.Rows.Count = 0 Then Exit Sub

            Rs = Rst.Rows(0)

            If Not IsDBNull(Rs("ULength")) Then udtCount.ULength = CBool(Rs("ULength"))

            If Not IsDBNull(Rs("PantyStyle")) Then udtCount.PantyStyle = CBool(Rs("PantyStyle"))
            If Not IsDBNull(Rs("WaistFit")) Then udtCount.WaistFit = CBool(Rs("WaistFit"))

            If Not IsDBNull(Rs("SkirtStyle")) Then udtCount.LStyle = CBool(Rs("SkirtStyle"))

            ' These four are always made available for swimwear, but only when the style has a
            ' row, because of the early exit above.
            udtCount.FNeck = True
            udtCount.BNeck = True
            udtCount.FDarts = True
            udtCount.LeotardLegStyle = True

            'Initialize Swimwear remaining option counts to False
            udtCount.LStyle = False
            udtCount.LDarts = False
            udtCount.LPocket = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Sub BLBLoadFoundationOptionCounts()
        'Purpose:  Sets foundation garment option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            Sql = "SELECT * FROM FoundationOptionCounts WHERE Tag = " & udtStyle.UStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            ' Unlike the other loaders, this one does not return early. The panty and leg counts
            ' below are set even when the style has no row.
            If Rst.Rows.Count <> 0 Then

                Rs = Rst.Rows(0)

                If Not IsDBNull(Rs("UpperCupStyle")) Then udtCount.BraUpperCupStyle = CBool(Rs("UpperCupStyle"))
                If Not IsDBNull(Rs("NumCupSeams")) Then udtCount.BraNumCupSeams = CBool(Rs("NumCupSeams"))
                If Not IsDBNull(Rs("BraCupSeamline")) Then udtCount.BraCupSeamline = CBool(Rs("BraCupSeamline"))
                If Not IsDBNull(Rs("BraBackStyle")) Then udtCount.BraBackStyle = CBool(Rs("BraBackStyle"))
                If Not IsDBNull(Rs("LowerBraBand")) Then udtCount.BraLowerBand = CBool(Rs("LowerBraBand"))
                If Not IsDBNull(Rs("BraCupShape")) Then udtCount.BraCupShape = CBool(Rs("BraCupShape"))
                If Not IsDBNull(Rs("BraClosure")) Then udtCount.BraClosure = CBool(Rs("BraClosure"))
                If Not IsDBNull(Rs("StrapStyle")) Then udtCount.BraStrapStyle = CBool(Rs("StrapStyle"))
                If Not IsDBNull(Rs("Styleline")) Then udtCount.BraStyleline = CBool(Rs("Styleline"))
                If Not IsDBNull(Rs("CorsetTabs")) Then udtCount.BraCorsetTabs = CBool(Rs("CorsetTabs"))

            End If

            ' These two counts depend only on the style's display text, not on the table. Any
            ' style other than the two named ones gets the panty option and loses the leotard leg
            ' option.
            If udtStyleText.UStyle = "Body Shaper" Then
                udtCount.PantyStyle = False
                udtCount.LeotardLegStyle = True
            ElseIf udtStyleText.UStyle = "Teddy" Then
                udtCount.PantyStyle = False
                udtCount.LeotardLegStyle = False
            Else
                udtCount.PantyStyle = True
                udtCount.LeotardLegStyle = False
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Sub BLBLoadPantsOptionCounts()
        'Purpose:  Sets pants option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            ' Keyed on the lower style (udtStyle.LStyle), not the upper style, so this must run
            ' after the lower style code has been set.
            Sql = "SELECT * FROM PantsOptionCounts WHERE Tag = " & udtStyle.LStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            If Rst.Rows.Count = 0 Then Exit Sub

            Rs = Rst.Rows(0)

            If Not IsDBNull(Rs("Waistline")) Then udtCount.LWaist = CBool(Rs("Waistline"))
            If Not IsDBNull(Rs("Closure")) Then udtCount.LClosure = CBool(Rs("Closure"))
            If Not IsDBNull(Rs("PantLegStyle")) Then udtCount.PantLegStyle = CBool(Rs("PantLegStyle"))
            If Not IsDBNull(Rs("SkortPanel")) Then udtCount.SkortPanel = CBool(Rs("SkortPanel"))
            If Not IsDBNull(Rs("Hemline")) Then udtCount.PantsHemline = CBool(Rs("Hemline"))
            If Not IsDBNull(Rs("PantLenOption")) Then udtCount.PantLenOption = CBool(Rs("PantLenOption"))

            If Not IsDBNull(Rs("WaistFit")) Then udtCount.WaistFit = CBool(Rs("WaistFit"))

            'Pant Pocket
            udtCount.LPocket = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Sub BLBLoadSkirtOptionCounts()
        'Purpose:  Sets skirt option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            ' Keyed on the lower style code, like the pants loader.
            Sql = "SELECT * FROM SkirtOptionCounts WHERE Tag = " & udtStyle.LStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            If Rst.Rows.Count = 0 Then Exit Sub

            Rs = Rst.Rows(0)

            If Not IsDBNull(Rs("Waistline")) Then udtCount.LWaist = CBool(Rs("Waistline"))
            If Not IsDBNull(Rs("Closure")) Then udtCount.LClosure = CBool(Rs("Closure"))
            If Not IsDBNull(Rs("WaistFit")) Then udtCount.WaistFit = CBool(Rs("WaistFit"))
            If Not IsDBNull(Rs("HemTreatment")) Then udtCount.HemlineTreatment = CBool(Rs("HemTreatment"))
            ' Hem shape is never offered for skirts and skirt length always is, whatever the row
            ' holds. These assignments only run when a row exists.
            udtCount.HemShape = False
            udtCount.SkirtLenOption = True

            'Skirt Pocket
            udtCount.LPocket = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Sub BLBLoadFitGarmentOptionCounts()
        'Purpose:  Sets fitting garment option counts

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0

        Try

            Sql = "SELECT * FROM FitGarmentOptionCounts WHERE Tag = " & udtStyle.UStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            If Rst.Rows.Count = 0 Then Exit Sub

            Rs = Rst.Rows(0)

            If Not IsDBNull(Rs("BraCupShape")) Then udtCount.BraCupShape = CBool(Rs("BraCupShape"))
            If Not IsDBNull(Rs("WaistFit")) Then udtCount.WaistFit = CBool(Rs("WaistFit"))

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally

            Rst.Dispose()

        End Try

    End Sub

    Friend Function BLBGetOptionCount(sStyleGroup As String) As Boolean
        'Purpose:  Populates garment count variables to track available options
        '           -Finds certain style groups in the Activewear, Foundation, Swimwear option count tables

        Dim Cn As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsVDesignerData)
        Dim Sql As String = ""
        Dim Rst As New DataTable
        Dim Rs As DataRow
        Dim lErrNum As Integer = 0
        Dim sTable As String = ""

        'Initialize return value
        BLBGetOptionCount = False

        'Get table name
        Select Case giGarmentType
            ' Only these three garment types map to a table. For any other value sTable stays
            ' empty, the query cannot run, the exception goes to GeneralError and the function
            ' returns False.
            Case 11
                sTable = "ActivewearOptionCounts"
            Case 10
                sTable = "FoundationOptionCounts"
            Case 12
                sTable = "SwimwearOptionCounts"
        End Select

        Try

            'Get style IDs for all sizes
            Sql = "SELECT * FROM " & sTable & " WHERE Tag = " & udtStyle.UStyle

            Using Cn
                Using da As New SqlServerCe.SqlCeDataAdapter(Sql, Cn)
                    da.Fill(Rst)
                End Using
            End Using
            If Rst.Rows.Count = 0 Then Exit Function

            Rs = Rst.Rows(0)

            ' sStyleGroup must be a column name in the chosen table. An unknown name throws, is
            ' reported and returns False. A null value also returns False.
            If Not (IsDBNull(Rs(sStyleGroup))) Then
                BLBGetOptionCount = CBool(Rs(sStyleGroup))
            Else
                Exit Function
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            Rst.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Branches match on display text (udtStyleText) as well as on numeric codes (udtStyle). A text
    ''' change elsewhere must keep the same spelling or the branch will no longer match.
    ''' </summary>
    Friend Sub BLBSetActivewearCounts(sStyleGroup As String)
        'Purpose:  Sets option counts for Activewear
        '           -Resets incompatible option counts when a bodice style is selected
        'These sections are split up based on the incoming style group
        Try

            Select Case sStyleGroup
                Case "Style"

                    'Hip cut leg style is not allowed for any leotards EXCEPT Any with Built-in Skirt (Classic, Full) or Hip Cut
                    'Waistline Tie is not allowed for any leotards which have legged components
                    Select Case udtStyleText.UStyle
                        ' For "Bodysuit" the pant counts are turned on. For other non-leotard
                        ' styles two of them are turned off. PantsHemline is left as it was in
                        ' both of those cases.
                        Case "Bodysuit"
                            'Initialize the lower pant style counts (since pant designers are called from here for either basic or classic style)
                            udtCount.PantsHemline = True
                            udtCount.PantLegStyle = True
                            udtCount.PantLenOption = True
                        Case "Leotard"

                            'Initialize leotards hip cut leg style to True and turn off classic/ full length skirts later
                            udtCount.LeotardLegStyle = True
                        Case Else 'All other leotard styles

                            'Initialize the lower pant style counts (since pant designers are called from here for either basic or classic style)
                            udtCount.PantLegStyle = False
                            udtCount.PantLenOption = False

                            'Turn off Hip cut style by making it look like it is unavailable for customer; remains available in Master
                            udtCount.LeotardLegStyle = False

                            'Reset leotard lower dart option count leotard to available i.e. similar to new item
                            udtCount.LDarts = False
                    End Select
                Case "Back Closure"

                    'Back closure not allowed for strapless or one shoulder styles
                    'Back closure not allowed for Boat Neck (the 3 items), Cutout, V-Neck, Other back necklines
                    If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then
                        ' Back closure codes 2 and 4 turn the collar option off. Other codes leave
                        ' CollarStyle unchanged rather than turning it back on.
                        udtCount.CollarStyle = False
                    End If
                Case "Bodice Length"
                    'Description:  Activates classic leotard and bodysuit lengths
                    'If Classic or Full lengths, turn waist droop options on

                    Select Case udtStyleText.UStyle
                        'Shows classic/ full lengths with waist droops
                        Case "Leotard"
                            'Classic or Full Lengths
                            Select Case udtStyle.ULength
                                Case 1, 3
                                    ' Lower darts are offered only when no skirt is chosen (lower
                                    ' style code 0).
                                    If udtStyle.LStyle = 0 Then
                                        udtCount.LDarts = True
                                    Else
                                        udtCount.LDarts = False
                                    End If

                                    udtCount.LStyle = True
                                    udtCount.CbBackStyle = False 'Prevents back closure from being assigned in CameoParts.vb
                                Case Else
                                    udtCount.LDarts = False
                                    udtCount.LStyle = False
                                    ' The code and its display text are reset together so udtStyle
                                    ' and udtStyleText stay in step.
                                    udtStyle.LStyle = 0
                                    udtStyleText.LStyle = "No Skirt"
                            End Select
                        Case "Bodysuit"

                            'Set hip cut leotard pant style (similar to Hip Cut on legs Leg Style)
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                        Case Else

                            'Other leotards collect length options and hemline options to display briefs option
                            'Classic or Full Lengths
                            Select Case udtStyle.ULength
                                ' Lengths 1 and 3 both force the Classic skirt (code 1) and turn
                                ' off back style. They differ only in whether hemline sweep is
                                ' offered.
                                Case 1
                                    udtCount.LStyle = True
                                    udtCount.HemlineSweep = True
                                    udtCount.HemShape = False
                                    udtCount.SkirtLenOption = True
                                    udtCount.CbBackStyle = False
                                    udtStyle.LStyle = 1
                                    udtStyleText.LStyle = "Classic"
                                Case 3
                                    udtCount.LStyle = True
                                    udtCount.HemlineSweep = False 'Since full length Compression style has a slit which sweeps the hemline
                                    udtCount.HemShape = False
                                    udtCount.SkirtLenOption = True
                                    udtCount.CbBackStyle = False
                                    udtStyle.LStyle = 1
                                    udtStyleText.LStyle = "Classic"
                                Case Else
                                    udtCount.LStyle = False
                                    udtCount.SkirtLenOption = False
                                    udtCount.SheathLenOption = True
                                    udtStyle.LStyle = 0
                                    udtStyleText.LStyle = "No Skirt"
                            End Select
                            ' Lower darts are never offered for these styles, whatever the length.
                            udtCount.LDarts = False
                    End Select
                Case "Bodice Style"
                    'Description:  Resets garment necklines and front, back options based on leotard style selected
                    '               Also resets back closure if necessary
                    udtStyle.FNeckline = 1
                    ' These neckline and sleeve defaults apply to every bodice style first. A
                    ' style branch that does not assign them keeps Jewel, Jewel and No Sleeve.
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"

                    Select Case udtStyleText.BodiceStyle
                        ' An unlisted bodice style text matches no branch here, so all counts keep
                        ' their previous values.
                        Case "Classic"
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = True
                            udtCount.BNeck = True
                            udtCount.FDarts = True
                            udtCount.BDarts = True
                            udtCount.UClosure = True
                            udtCount.CollarStyle = True
                            udtCount.SleeveStyle = True
                            udtCount.HemShape = True
                        Case "Bandeau" 'Strapless
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = False
                            udtCount.BNeck = False
                            udtCount.FDarts = True
                            udtCount.BDarts = True
                            udtCount.UClosure = True
                            udtCount.CollarStyle = False
                            udtCount.SleeveStyle = False
                            udtCount.HemShape = True
                        Case "Halter"
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = True
                            udtCount.BNeck = False
                            udtCount.FDarts = True
                            udtCount.BDarts = True
                            udtCount.UClosure = True
                            udtCount.CollarStyle = False
                            udtCount.SleeveStyle = False
                            udtCount.HemShape = True
                        Case "One Shoulder"
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = False
                            udtCount.BNeck = False
                            udtCount.FDarts = False
                            udtCount.BDarts = False
                            udtCount.UClosure = False
                            udtCount.CollarStyle = False
                            udtCount.SleeveStyle = True
                            udtCount.HemShape = False

                            'Reset leotard hip cut leg style to correct allowed style for one shoulder leotards
                            If udtStyle.LeotardLegStyle = 5 Then ' hip cut secondary - style code 5
                                udtStyle.LeotardLegStyle = 1 'changed to primary style on legs for hip cut
                                udtStyleText.LeotardLegStyle = "Hip Cut"
                            End If
                        Case "Ballerina"
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = False
                            udtCount.BNeck = False
                            udtCount.FDarts = False
                            udtCount.BDarts = False
                            udtCount.UClosure = False
                            udtCount.ULength = True
                            udtCount.CollarStyle = False
                            udtCount.SleeveStyle = True
                            udtCount.HemShape = False
                            ResetFrontDartOption()

                            ' This check runs before length 3 is converted to 0 below. A length-3
                            ' Ballerina has therefore already lost its skirt.
                            If udtStyle.ULength <> 1 Then 'full length option ONLY is available for ballerina style leotards which have the skirt
                                udtCount.LStyle = False
                                udtStyle.LStyle = 0
                                udtStyleText.LStyle = "No Skirt"
                            End If
                            ' Length 3 becomes "No Waistline" (code 0), so a Ballerina ends with
                            ' either length 1 or length 0.
                            Select Case udtStyle.ULength
                                Case 3
                                    'Update available bodice lengths for ballerina style
                                    udtStyle.ULength = 0
                                    udtStyleText.ULength = "No Waistline"
                            End Select

                        Case "Spaghetti Strap"
                            'Decrement non-use option counts to zero for option back closure
                            udtCount.FNeck = True
                            udtCount.BNeck = False
                            udtCount.FDarts = True
                            udtCount.BDarts = True
                            udtCount.UClosure = True
                            udtCount.CollarStyle = False
                            udtCount.SleeveStyle = False
                            udtCount.HemShape = True

                            'Reset spaghetti strap front and back necklines
                            ResetFrontNecklineOption()
                            ResetBackNecklineOption()

                            'Assign scoop neckline to spaghetti strap leotards
                            udtStyle.FNeckline = 2
                            ' Scoop is assigned after the reset helpers, so these are the
                            ' necklines a Spaghetti Strap leotard ends with.
                            udtStyleText.FNeckline = "Scoop"
                            udtStyle.BNeckline = 2
                            udtStyleText.BNeckline = "Scoop"
                        Case "Raglan"
                            'Assign counts based on raglan bodice style
                            udtCount.FNeck = False
                            udtCount.BNeck = False
                            udtCount.FDarts = False
                            udtCount.BDarts = False
                            ' CollarStyle is not assigned for Raglan and keeps its earlier value.
                            udtCount.UClosure = True
                            udtCount.SleeveStyle = False
                            udtCount.HemShape = True

                            'Set raglan necklines to zero
                            ResetFrontNecklineOption()
                            ResetBackNecklineOption()

                            'Activate raglan style sleeve style
                            udtStyle.SleeveStyle = 21
                            udtStyleText.SleeveStyle = "Raglan"
                    End Select
                ' The reload in the Else branch sets every row-backed count again. It also forces
                ' LStyle, LDarts and the sleeve counts to False and LPocket to True, so skirt or
                ' lower-dart availability set by "Bodice Length" or "Skirt Style" is lost until
                ' those groups run again.
                Case "Hemline Sweep"
                    'Description:  Changes hemline style to Straight if sweep option is invalid
                    If udtStyle.HemlineSweep = 2 Then
                        ' Sweep code 2 forces a straight hem (shape code 1) and hides the shape
                        ' choice.
                        udtCount.HemShape = False
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                    Else
                        'Loads back in all available hemline shape options which are allowed (can't use style item as this is too many garments affected; just this section has specific issues)
                        BLBLoadActivewearOptionCounts()
                    End If
                ' The reload in the Else branch has the same side effects as under "Hemline
                ' Sweep". If the style has no table row, the counts turned off in the first branch
                ' stay off.
                Case "Hem Shape"
                    'Description:  Changes hemline style to Straight if shaped option is invalid
                    If udtStyle.HemShape = 2 Then 'Valid shapes are straight, round, saucer; Invalid is Sweep
                        ' Shape code 2 forces a straight sweep and removes hemline treatment,
                        ' setting both code and text.
                        udtCount.HemlineSweep = False
                        udtStyle.HemlineSweep = 1 ' Makes the active textbox default to Straight
                        udtStyleText.HemlineSweep = "Straight" 'Sets the textbox to straight

                        udtCount.HemlineTreatment = False
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                    Else
                        'Loads back in all available hemline sweep options which are allowed (can't use style item as this is too many garments affected; just this section has specific issues)
                        BLBLoadActivewearOptionCounts()
                    End If
                Case "Pant Style"
                    'Description:  Sets lower brief designer options for leotards
                    'Only allow pants hemline to be selected if necessary
                    Select Case udtStyleText.LStyle
                        ' Matched on the lower-style display text. Briefs and Booty Shorts lose
                        ' all pant hemline, length and leg options.
                        Case "Briefs", "Booty Shorts"
                            udtCount.PantsHemline = False
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"

                            udtCount.PantLenOption = False
                            udtCount.PantLegStyle = False
                        Case "Side Panel"
                            udtCount.PantLegStyle = False
                        Case Else
                            ' Any other lower style turns all three pant options back on,
                            ' including the hemline that a previous choice may have turned off.
                            udtCount.PantsHemline = True
                            udtCount.PantLenOption = True
                            udtCount.PantLegStyle = True
                    End Select

                Case "Pant Leg Style"
                    'Description:  Controls the visibility of hem length and pants hemline
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5 'Cheeky; Low Rise cut
                            udtCount.PantsHemline = False
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                        Case Else
                            udtCount.PantsHemline = True
                    End Select
                Case "Skirt Style"
                    'Description: Activate skirt hemline options
                    udtCount.SkirtLenOption = True
                    Select Case udtStyle.LStyle 'Activewear skirt style
                        ' Full length (3) keeps sweep off, matching the "Bodice Length" rule for
                        ' full-length styles.
                        Case 1, 5 'Classic skirt, cheeky brief
                            Select Case udtStyle.ULength
                                Case 3
                                    udtCount.HemlineSweep = False
                                Case Else
                                    udtCount.HemlineSweep = True
                            End Select

                            udtCount.HemlineTreatment = True
                            udtCount.HemShape = False
                        Case Else
                            udtCount.HemlineTreatment = False
                            udtCount.HemlineSweep = False
                            udtCount.HemShape = False
                    End Select
                Case "Hemline"
                    Select Case udtStyle.HemlineTreatment

                        ' Treatment 1 fixes pant length to code 5 ("Pant") and hides the length
                        ' choice.
                        Case 1

                            udtCount.PantLenOption = False
                            udtStyle.PantLenOption = 5 'set to pants
                            udtStyleText.PantLenOption = "Pant"
                        ' Every other treatment value, including 0, makes pant length selectable
                        ' again. The current length code is not changed.
                        Case Else

                            'Reload in pants length options if any treatment is selected
                            udtCount.PantLenOption = True
                    End Select
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Friend Sub BLBSetSwimwearCounts(sStyleGroup As String)
        'Purpose:  Sets option counts for Swimwear
        '           -Resets incompatible option counts when a bodice style is selected

        Select Case sStyleGroup
            ' This method has no Try block, so an exception here or in the reset helpers reaches
            ' the caller.
            Case "Bodice Style"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = True
                        udtCount.BNeck = True
                        udtCount.FDarts = True
                    Case "Bandeau"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = False
                        udtCount.BNeck = False
                        udtCount.FDarts = True
                        udtStyle.FNeckline = 1
                        udtStyle.BNeckline = 1
                    Case "Halter"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = True
                        udtCount.BNeck = False
                        udtCount.FDarts = True
                        udtStyle.BNeckline = 1
                    Case "Cut Out"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = True
                        udtCount.BNeck = True
                        udtCount.FDarts = False
                        udtCount.LStyle = False
                        udtCount.ULength = False
                        ResetFrontDartOption()
                    Case "Plunge"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = False
                        udtCount.BNeck = False
                        udtCount.FDarts = False
                        udtCount.LStyle = False
                        udtCount.ULength = False
                        ResetFrontDartOption()
                        udtStyle.FNeckline = 1
                        udtStyle.BNeckline = 1
                    ' Both styles drop back darts and front/back neckline choice. The skirt is
                    ' kept only at length 1.
                    Case "Ballerina", "One Shoulder"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = False
                        udtCount.BNeck = False
                        udtCount.FDarts = False
                        udtCount.BDarts = False
                        ResetFrontDartOption()

                        If udtStyle.ULength <> 1 Then 'full length option ONLY is available for ballerina/ one shoulder style leotards which have the skirt
                            udtCount.LStyle = False
                            udtStyle.LStyle = 0
                            udtStyleText.LStyle = "No Skirt"
                        End If

                        'Reset leotard hip cut leg style to correct allowed style for one shoulder leotards
                        If udtStyle.LeotardLegStyle = 5 Then ' hip cut secondary - style code 5
                            udtStyle.LeotardLegStyle = 1 'changed to primary style on legs for hip cut
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                        End If

                        udtStyle.FNeckline = 1
                        udtStyle.BNeckline = 1
                    Case "Spaghetti Strap"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = True
                        udtCount.BNeck = False
                        udtCount.FDarts = True

                        'Reset spaghetti strap front and back necklines
                        ResetFrontNecklineOption()
                        ResetBackNecklineOption()
                    ' All four remove skirt and length choice. Only "String" also forces the
                    ' primary hip-cut leg style.
                    Case "String", "Gathered Band", "Horizontal Bra", "Seamless"
                        'Decrement non-use option counts to zero for option back closure
                        udtCount.FNeck = False
                        udtCount.BNeck = False
                        udtCount.FDarts = False
                        udtCount.LStyle = False
                        udtCount.ULength = False

                        'Set hip cut leotard if string bodice is selected
                        If udtStyleText.BodiceStyle = "String" Then

                            'leotard: hip cut primary - style code 1
                            udtStyle.LeotardLegStyle = 1 ' Hip Cut
                            udtStyleText.LeotardLegStyle = "Hip Cut"
                        End If

                        udtStyle.FNeckline = 1
                        udtStyle.BNeckline = 1
                End Select
            ' Length 0 removes the skirt and its darts for every upper style. Lengths 1 and 3
            ' depend on the upper style, and unlisted styles keep their counts.
            Case "Waistline"
                'If Classic or Full lengths, turn waist droop options on
                Select Case udtStyle.ULength
                    Case 0
                        udtCount.LStyle = False
                        udtCount.LDarts = False
                        udtStyle.LStyle = 0
                        udtStyleText.LStyle = "No Skirt"

                        Select Case udtStyleText.UStyle
                            Case "Maillot"
                                udtCount.PantyStyle = False
                                udtCount.LDarts = False
                                udtStyle.LDarts = 0
                                udtStyleText.LDarts = "None"

                                'Set hip cut leotard pant style (similar to Hip Cut on legs Leg Style)
                                If udtStyle.LeotardLegStyle = 5 And udtStyle.FDarts = 1 Then
                                    ' Secondary hip cut (5) becomes primary (1) only when the
                                    ' front dart code is 1.
                                    udtStyle.LeotardLegStyle = 1
                                    udtStyleText.LeotardLegStyle = "Hip Cut"
                                End If

                            Case "Tankini"
                                udtCount.LDarts = False
                                udtCount.PantyStyle = True
                        End Select

                    ' Of the three styles, only Tankini gets a default Classic skirt at lengths 1
                    ' and 3. Maillot and Bikini are reset to No Skirt with lower darts offered.
                    Case 1, 3
                        Select Case udtStyleText.UStyle
                            Case "Maillot"
                                udtCount.LStyle = False
                                udtCount.PantyStyle = False
                                udtCount.LDarts = True
                                udtStyle.LStyle = 0
                                udtStyleText.LStyle = "No Skirt"
                            Case "Tankini"
                                udtCount.LStyle = True
                                udtCount.PantyStyle = True
                                udtCount.LDarts = False
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                            Case "Bikini"
                                udtCount.LStyle = False
                                udtCount.PantyStyle = True
                                udtCount.LDarts = True
                                udtStyle.LStyle = 0
                                udtStyleText.LStyle = "No Skirt"
                        End Select
                End Select
            Case "Leg Style"
                Select Case udtStyle.LeotardLegStyle
                    ' Leg styles 5 and 6 clear the lower darts, both availability and the chosen
                    ' value.
                    Case 5, 6
                        udtCount.LDarts = False
                        udtStyle.LDarts = 0
                        udtStyleText.LDarts = "None"
                    ' For Maillot, lower darts follow the same length rule as under "Waistline".
                    ' Other unlisted upper styles leave LDarts unchanged.
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Maillot"
                                Select Case udtStyle.ULength
                                    Case 1, 3
                                        udtCount.LDarts = True
                                    Case Else
                                        udtCount.LDarts = False
                                End Select
                            Case "Bikini", "Tankini"
                                udtCount.LDarts = True
                        End Select
                End Select
            ' The three blocks below run in order. Later blocks can override LDarts set by earlier
            ' ones.
            Case "Panty Style"
                Select Case udtStyleText.UStyle
                    Case "Bikini"
                        Select Case udtStyleText.PantyStyle
                            Case "Briefs"
                                udtCount.LStyle = True
                            Case Else
                                udtCount.LStyle = False
                                udtStyle.LStyle = 0
                                udtStyleText.LStyle = "No Skirt"
                        End Select
                End Select

                ' Unlisted panty styles leave the leg and dart counts as they were.
                Select Case udtStyleText.PantyStyle
                    Case "Briefs", "Hip Huggers", "Bikinis"
                        udtCount.LeotardLegStyle = True
                        udtCount.LDarts = True
                    Case "Shorty", "Thong" 'Shorty & Thong leotard leg extensions are not available
                        udtCount.LeotardLegStyle = False
                        udtCount.LDarts = False
                        udtStyle.LDarts = 0
                        udtStyleText.LDarts = "None"
                    Case "String Bikini" ' String bikini panty style
                        'Decrement non-use option counts to zero 
                        udtCount.LeotardLegStyle = False
                        udtCount.LDarts = False

                        udtStyle.LDarts = 0
                        udtStyleText.LDarts = "None"
                    Case Else
                        'Do nothing
                End Select

                ' This runs last in the group, so Tankini and Maillot never end with lower darts
                ' here, even after a panty style above turned them on. Only Bikini can keep LDarts
                ' True from this group.
                Select Case udtStyleText.UStyle
                    Case "Tankini", "Maillot"
                        udtCount.LDarts = False
                        udtStyle.LDarts = 0
                        udtStyleText.LDarts = "None"
                End Select

            Case "Back Style"
                Select Case udtStyle.BNeckline
                    Case 15 'Low Rise Back Neckline
                        udtCount.FDarts = False
                        udtStyle.FDarts = 0
                        udtStyleText.FDarts = "None"
                    ' Every other back neckline reloads the whole swimwear row. That sets FNeck,
                    ' BNeck, FDarts and LeotardLegStyle back to True and LStyle, LDarts and
                    ' LPocket to False, which undoes availability set earlier under "Bodice
                    ' Style", "Waistline" or "Panty Style". If the style has no row, nothing is
                    ' reloaded.
                    Case Else
                        'Reload full new swimwear option counts
                        BLBLoadSwimwearOptionCounts()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Clears pleat availability and all five box and kick pleat selections together, so no pleat
    ''' stays chosen while the option is hidden.
    ''' </summary>
    Friend Sub BLBResetPleats()

        udtCount.Pleats = False
        udtStyle.CFBoxPleat = False
        udtStyle.CbBoxPleat = False
        udtStyle.SsBoxPleat = False
        udtStyle.FKickPleat = False
        udtStyle.BKickPleat = False

    End Sub

End Module
