Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' Routines the design screens, records and pages call under these names (the rest of
''' modFormRoutines).
''' </summary>
Partial Module modFormRoutines

    ''' <summary>
    ''' The garment type's name in the defaults page (singular, as the page labels it).
    ''' </summary>
    Friend Function GetGarmentType(ByVal iGarmentType As Integer) As String
        Select Case iGarmentType
            Case gtSloper
                Return "Fit Garment"
            Case gtPants
                Return "Pants"
            Case gtSkirt
                Return "Skirt"
            Case gtAccessories
                Return "Accessory"
            Case gtFoundation
                Return "Foundation"
            Case gtActivewear
                Return "Activewear"
            Case gtSwimwear
                Return "Swimwear"
            Case Else
                Return "Fit Garment"
        End Select
    End Function

    ''' <summary>
    ''' Copies udtDefault into the current design's udtSetting and udtStyle, then recomputes the
    ''' lengths that depend on garment type: activewear and swimwear take the sheath length, skirts
    ''' the skirt length.
    ''' </summary>
    Friend Sub SetNewDesignGlobals()

        'All Design Globals are reset based on previous Loop
        udtSetting.SeamAll = udtDefault.SeamAll
        udtSetting.FacingWidth = udtDefault.FacingWidth
        udtSetting.HemWidth = udtDefault.HemWidth
        udtSetting.SleeveHemWidth = udtDefault.SleeveHemWidth
        udtSetting.SleeveCapHeight = udtDefault.SleeveCapHeight
        udtSetting.SleeveElbowDepth = udtDefault.SleeveElbowDepth
        udtSetting.SleeveElbowCir = udtDefault.SleeveElbowCir
        udtSetting.SleeveCuffWidth = udtDefault.SleeveCuffWidth
        udtSetting.SleeveCuffLength = udtDefault.SleeveCuffLength
        udtSetting.CollarWidth = udtDefault.CollarWidth

        'Design Waistband
        udtSetting.WaistbandWidth = udtDefault.WaistbandWidth

        'Knee Measurrements
        udtSetting.KneeCir = udtDefault.PantKneeWidth
        ' This writes back into udtDefault as well as the setting. For example, a side seam of 40
        ' gives a knee depth of 23.
        If udtDefault.PantKneeDepth = 0 Then udtDefault.PantKneeDepth = gdSideseam / 2 + 3
        udtSetting.KneeDepth = udtDefault.PantKneeDepth
        udtSetting.PantFlare = udtDefault.PantFlare
        udtStyle.CrotchCut = udtDefault.PantCrotchCut

        'udtSettings values
        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.FlareDepth = udtDefault.FlareDepth
        udtSetting.CfExtension = udtDefault.CfExtension
        udtSetting.CbExtension = udtDefault.CbExtension
        udtSetting.PktOpen = udtDefault.PktOpen
        udtSetting.PktDepth = udtDefault.PktDepth
        udtSetting.BagDepth = udtDefault.BagDepth

        'udtStyle values
        udtStyle.TopLenOption = udtDefault.TopLenOption
        udtStyle.SleeveLenOption = udtDefault.SleeveLengthOption
        udtStyle.SkirtLenOption = udtDefault.SkirtLenOption
        udtStyle.SheathLenOption = udtDefault.SheathLenOption
        udtStyle.PantLenOption = udtDefault.PantLengthOption

        Select Case giGarmentType
            Case gtActivewear, gtSwimwear
                GetDefaultSheathLength()
                GetSheathLength()

            Case gtSkirt
                GetDefaultSkirtLength()
                GetSkirtLength()
        End Select


        ' Sleeve and pant lengths are recomputed for every garment type.
        GetSleeveLength()
        GetPantLength()

    End Sub

    ''' <summary>
    ''' Each cup size adds 1 to the drop from chest; unlisted or empty sizes fall back to the AA
    ''' value.
    ''' </summary>
    Friend Function GetShellUnderbustMeasurement() As Double
        'new to wl6. Used to adjust bust measurement for the low bust division.

        Select Case udtShell.BraCupSize
            Case "AA"
                Return udtMeas.ChestCir - 3
            Case "A"
                Return udtMeas.ChestCir - 4
            Case "B"
                Return udtMeas.ChestCir - 5
            Case "C"
                Return udtMeas.ChestCir - 6
            Case "D"
                Return udtMeas.ChestCir - 7
            Case "E"
                Return udtMeas.ChestCir - 8
            Case "F"
                Return udtMeas.ChestCir - 9
            Case "G"
                Return udtMeas.ChestCir - 10
            Case "H"
                Return udtMeas.ChestCir - 11
            Case "I"
                Return udtMeas.ChestCir - 12
            Case "J"
                Return udtMeas.ChestCir - 13
            Case "K"
                Return udtMeas.ChestCir - 14
            Case "L"
                Return udtMeas.ChestCir - 15
            Case "M"
                Return udtMeas.ChestCir - 16
            Case "N"
                Return udtMeas.ChestCir - 17
            Case "O"
                Return udtMeas.ChestCir - 18
            Case "P"
                Return udtMeas.ChestCir - 19
            Case "Q"
                Return udtMeas.ChestCir - 20
            Case Else
                Return udtMeas.ChestCir - 3
        End Select
    End Function

    ''' <summary>
    ''' True when the loaded optional chart holds any value that PrintOptionalMeasurements prints:
    ''' a non-zero measurement or a non-empty text.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean

        With udtOptionalChart
            If .ShortLength <> 0 Or .KneeLength <> 0 Or .FloorLength <> 0 Or .InseamLength <> 0 Or
                .ElbowLength <> 0 Or .WristLength <> 0 Or .KneeDepth <> 0 Or .UnderBust <> 0 Or
                .SideseamFloor <> 0 Or .HighHipCir <> 0 Then Return True

            If .Meas1 <> 0 Or .Meas2 <> 0 Or .Meas3 <> 0 Or .Meas4 <> 0 Or .Meas5 <> 0 Or
                .Meas6 <> 0 Or .Meas7 <> 0 Or .Meas8 <> 0 Or .Meas9 <> 0 Or .Meas10 <> 0 Then Return True

            For Each sText As String In New String() {.MeasText1, .MeasText2, .MeasText3, .MeasText4, .MeasText5,
                                                      .MeasText6, .MeasText7, .MeasText8, .MeasText9, .MeasText10}
                If Not String.IsNullOrEmpty(sText) Then Return True
            Next
        End With

        Return False

    End Function

    ''' <summary>
    ''' Adds a row to the catalog for each style saved for the current garment type: the .pat files
    ''' modSaveFiles writes under Patterns\Women\&lt;garment folder&gt;.
    ''' </summary>
    Friend Sub LoadStyleCatalog(ByRef sBodyText As String)
        Dim sFolder As String = gsSystemPath & "\Patterns\Women\" & GetGarmentTypeForSave(giGarmentType) & "\"
        Try
            If Not Directory.Exists(sFolder) Then Exit Sub
            For Each sFile As String In Directory.GetFiles(sFolder, "*.pat")
                sBodyText &= "<tr>" & vbNewLine
                sBodyText &= "<td class=""text"" colspan=""4"">" & Path.GetFileNameWithoutExtension(sFile) & "</td>" & vbNewLine
                sBodyText &= "</tr>" & vbNewLine
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' How far in from the centre back line the back's centre back sits at the waist: the women's
    ''' knit bodies (leotards, swimwear) are shaped in 1 at the centre back waist, as the sibling
    ''' programs draft them; other bodies keep a straight centre back.
    ''' </summary>
    Friend Function GetCbIndent() As Double
        If udtGlobal.BodyType = 0 Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' Shows the reminder udtReminders.Reminder names in the message box; bStyle 1 has only OK,
    ''' bStyle 2 asks yes or no. Returns the button pressed (2 is yes, 1 no, 0 OK).
    ''' </summary>
    Friend Function Reminders(ByVal bStyle As Integer) As Integer
        Dim sMsg As String = ""

        Select Case udtReminders.Reminder
            Case 4
                sMsg = "Seam allowances are set to zero.  Do you want to print this style?"
            Case 5
                sMsg = "Printing registration marks and page numbering are turned off.  Would you like to turn them on before printing?"
            Case 3
                sMsg = "Remember to take the optional measurements and data."
            Case 1
                sMsg = "There is an update available for this program."
            Case 6
                sMsg = "You asked to be reminded to select your PDF driver for printing."
        End Select

        Return CustomBox(sMsg, bStyle)
    End Function

End Module
