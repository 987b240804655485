' Computes the reference points of pants front, pants back, upper pocket and lower pocket pieces
' from body measurements, and loads a style's piece list from a database. Each geometry routine
' resizes the shared modGlobals.BaseX/BaseY/XCoor/YCoor arrays, reads measurements for the current
' body type, places the base points, and then stores each point's offset as the client point minus
' the base point. modGlobals.ClientX and ClientY are only read here, so they must hold the client
' points before any routine is called. LoadPatternRecord fills udtPatterns with piece counts,
' names, types and sides for the selected style and body type. Exceptions are caught and passed to
' GeneralError with the method name.
Imports DevExpress.XtraEditors
Module modPantStyles
    ''' <summary>
    ''' The front, back and side dart widths. These module fields live across calls, so PantsFront
    ''' and PantsBack see each other's leftover dart values.
    ''' </summary>
    Private FDart As Double
    Private BDart As Double
    Private SDart As Double
    Private Cf As Double
    Private FrntShwd As Double
    Private FSlope As Double
    Private ShLth As Double
    Private BWaist As Double
    Private ChestCir As Double
    Private UnderBust As Double
    Private BustDepth As Double
    Private BustApex As Double
    Private Cb As Double
    Private BackShwd As Double
    Private BSlope As Double
    Private NeckCir As Double
    Private WaistCir As Double
    Private Outseam As Double
    Private HipCir As Double
    Private HipDepth As Double
    Private Crotch As Double
    Private KneeDepth As Double
    Private FShHt As Double
    Private BShHt As Double
    Private Ff As Double
    Private FSW As Double
    Private Depth As Double
    Private CbWaist As Double
    Private FWaist As Double
    Private FHip As Double
    Private FShrise As Double
    Private ShWrist As Double
    Private BicepCir As Double
    Private WristCir As Double
    Private CrotchLength As Double
    ''' <summary>
    ''' Loop counter shared by both pants routines at module level.
    ''' </summary>
    Private i As Integer
    ''''public declarations
    Private FCrotchExt As Double
    Private Grain As Double
    Private Fhem As Double
    Private Cwd As Double
    Private BHip As Double
    Private Bhem As Double
    Private BCrotchExt As Double
    Private Bhip4 As Double

    Friend Sub PantsFront()
        ' ReDim without Preserve clears the old arrays and sizes them for indices 0 to 27. Only
        ' points 0 to 26 are filled below.
        ReDim modGlobals.XCoor(27)
        ReDim modGlobals.YCoor(27)
        ReDim modGlobals.BaseX(27)
        ReDim modGlobals.BaseY(27)

        Try
            ' Measurements come from the routine that matches the body type. For any other value
            ' no routine runs, and every measurement keeps the value it held from the last call.
            Select Case modStructures.udtGlobal.BodyType
                Case 0
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                       BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                       HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                       FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                     HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                     FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                          BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                          HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                          FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Quarter-body widths. For example, HipCir 40 gives FHip 10 and FCrotchExt 10.
            FHip = HipCir / 4
            FWaist = WaistCir / 4
            FCrotchExt = FHip
            ' With no darts FDart and SDart are zeroed, and BDart keeps whatever value this
            ' module field last held.
            If modStructures.udtPatterns.NumDarts(modGlobals.giPieceCounter) = 0 Then
                FDart = 0
                SDart = 0
            Else
                ' When the piece has darts, setting the dart fields is left to CalcDartUptake.
                ' Nothing here resets them first, so any field it does not set keeps its earlier
                ' value.
                modStyleCalc.CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If

            Cwd = modDartCalculations.CWDart(WaistCir)
            Crotch = Crotch

            Grain = (FHip + FCrotchExt) / 2
            ' The hem width is three quarters of the quarter-hip plus one inch of ease. HipCir 40
            ' gives 0.75 * 41 / 4 = 7.6875, and each hem and knee point sits half of that, about
            ' 3.84, off centre.
            Fhem = 0.75 * (((HipCir + 1) / 4))

            ' The side-panel check runs after FCrotchExt and Fhem are set, so only the hip points
            ' 13 to 16 narrow to an eighth of the hip. With HipCir 40, FHip drops to 5 while the
            ' crotch extension stays at 10.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            End If

            ' Most points come in mirrored pairs that share a Y value and take opposite X signs
            ' around the centre line at X 0. Y runs from the hem at 0 up to the waist at Outseam.
            modGlobals.BaseX(0) = 0
            modGlobals.BaseY(0) = 0
            modGlobals.BaseX(1) = 0
            modGlobals.BaseY(1) = Outseam
            modGlobals.BaseX(2) = 0
            ' This point sits one crotch-extension above the crotch line. Outseam 42, Crotch 10
            ' and FCrotchExt 10 give 42 - 10 + 10 = 42.
            modGlobals.BaseY(2) = Outseam - Crotch + FCrotchExt
            modGlobals.BaseX(3) = -FCrotchExt / 4
            modGlobals.BaseY(3) = Outseam - Crotch + FCrotchExt / 4
            modGlobals.BaseX(4) = FCrotchExt / 4
            modGlobals.BaseY(4) = Outseam - Crotch + FCrotchExt / 4
            modGlobals.BaseX(5) = -FCrotchExt         ' Crotch Extension Line
            modGlobals.BaseY(5) = Outseam - Crotch
            modGlobals.BaseX(6) = FCrotchExt
            modGlobals.BaseY(6) = Outseam - Crotch
            ' These points are 0.75 wider than the crotch extension and one extension below the
            ' crotch line. With the numbers above they fall at X ±10.75 and Y 22.
            modGlobals.BaseX(7) = -(FCrotchExt + 0.75)     ' Outseam Line
            modGlobals.BaseY(7) = Outseam - Crotch - FCrotchExt
            modGlobals.BaseX(8) = FCrotchExt + 0.75
            modGlobals.BaseY(8) = Outseam - Crotch - FCrotchExt
            modGlobals.BaseX(9) = -Fhem / 2      'Side KneeWidth'
            modGlobals.BaseY(9) = KneeDepth
            modGlobals.BaseX(10) = Fhem / 2
            modGlobals.BaseY(10) = KneeDepth
            modGlobals.BaseX(11) = -Fhem / 2
            modGlobals.BaseY(11) = 0      ' Bottom of Pants'
            modGlobals.BaseX(12) = Fhem / 2
            modGlobals.BaseY(12) = 0
            ' The waist side-seam points are pulled in from the full hip by the side dart. With no
            ' darts SDart is 0, so they line up with the hip points 15 and 16.
            modGlobals.BaseX(13) = FHip - SDart     ' HipWidth - Side Seam Line'
            modGlobals.BaseY(13) = Outseam
            modGlobals.BaseX(14) = -(FHip - SDart)
            modGlobals.BaseY(14) = Outseam
            modGlobals.BaseX(15) = FHip        'Side BodyType HipLine'
            modGlobals.BaseY(15) = Outseam - HipDepth
            modGlobals.BaseX(16) = -FHip
            modGlobals.BaseY(16) = Outseam - HipDepth
            modGlobals.BaseX(17) = Fhem / 2    'Side Knee line '
            modGlobals.BaseY(17) = 0
            modGlobals.BaseX(18) = -(Fhem / 2)
            modGlobals.BaseY(18) = 0
            modGlobals.BaseX(19) = Cwd     ' CWD line
            modGlobals.BaseY(19) = Outseam
            modGlobals.BaseX(20) = -Cwd
            modGlobals.BaseY(20) = Outseam
            ' Front dart marks run outward from the CWD line: Cwd, then Cwd plus half the front
            ' dart, then Cwd plus the whole dart. All three sit at waist height except 25 and 26,
            ' which drop to the hip line.
            modGlobals.BaseX(21) = Cwd + FDart / 2  ' 2nd dart mark
            modGlobals.BaseY(21) = Outseam 'will rake on second run
            modGlobals.BaseX(22) = -(Cwd + FDart / 2)
            modGlobals.BaseY(22) = Outseam
            modGlobals.BaseX(23) = Cwd + FDart   ' 1st dart mark
            modGlobals.BaseY(23) = Outseam 'will rake on second run
            modGlobals.BaseX(24) = -(Cwd + FDart)
            modGlobals.BaseY(24) = Outseam 'will rake on second run
            modGlobals.BaseX(25) = Cwd + FDart / 2  'CWD - HipDepth line 'Raked
            modGlobals.BaseY(25) = Outseam - HipDepth
            modGlobals.BaseX(26) = -(Cwd + FDart / 2)
            modGlobals.BaseY(26) = Outseam - HipDepth

            ' XCoor and YCoor hold how far each client point lies from its computed base point.
            ' ClientX and ClientY need at least 27 entries, or the index error goes to the Catch
            ' block and leaves these arrays part filled.
            For i = 0 To 26
                modGlobals.XCoor(i) = modGlobals.ClientX(i) - modGlobals.BaseX(i)
                modGlobals.YCoor(i) = modGlobals.ClientY(i) - modGlobals.BaseY(i)
            Next i

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub PantsBack()
        ReDim modGlobals.XCoor(27)
        ReDim modGlobals.YCoor(27)
        ReDim modGlobals.BaseX(27)
        ReDim modGlobals.BaseY(27)

        Try
            ' The same measurement routines as the front are called here, but through
            ' modGradeMGRStyles.
            Select Case modStructures.udtGlobal.BodyType
                Case 0
                    modGradeMGRStyles.GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                       BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                       HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                       FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modGradeMGRStyles.GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                     HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                     FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modGradeMGRStyles.GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                          BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir,
                                          HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir,
                                          FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            BHip = HipCir / 4
            BWaist = WaistCir / 4
            ' The back crotch extension is 0.75 less than the quarter hip. HipCir 40 gives BHip
            ' 10, BCrotchExt 9.25 and Bhip4 2.5.
            BCrotchExt = BHip - 0.75
            Bhip4 = BHip / 4    ' Hip on BodyType FLine
            ' With no darts, BDart and SDart are zeroed and FDart keeps its earlier value. The
            ' back points below do not read FDart.
            If modStructures.udtPatterns.NumDarts(modGlobals.giPieceCounter) = 0 Then
                BDart = 0
                SDart = 0
            Else
                modStyleCalc.CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If


            Crotch = Crotch

            Grain = (BHip + Bhip4) / 2
            ' Unlike the front, the back hem removes one inch before quartering. HipCir 40 gives
            ' 0.75 * 39 / 4 = 7.3125.
            Bhem = 0.75 * (((HipCir - 1) / 4))

            Cwd = modDartCalculations.CWDart(WaistCir)
            ' As on the front, the side panel narrows only the hip-based points. The crotch
            ' extension and hem keep their quarter-hip values.
            If SidePanelFlag = 1 Then
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            End If
            modGlobals.BaseX(0) = 0
            modGlobals.BaseY(0) = 0
            modGlobals.BaseX(1) = 0
            modGlobals.BaseY(1) = Outseam   'Outseam - Top of pants
            modGlobals.BaseX(2) = 0
            modGlobals.BaseY(2) = Outseam - Crotch
            ' The back crotch curve control points sit a fifth of the extension out and half of it
            ' up. BCrotchExt 9.25 gives X ±1.85 and Y Outseam - Crotch + 4.625.
            modGlobals.BaseX(3) = BCrotchExt / 5
            modGlobals.BaseY(3) = Outseam - Crotch + BCrotchExt / 2
            modGlobals.BaseX(4) = -(BCrotchExt / 5)
            modGlobals.BaseY(4) = Outseam - Crotch + BCrotchExt / 2
            modGlobals.BaseX(5) = BCrotchExt       ' Crotch Extention Line
            modGlobals.BaseY(5) = Outseam - Crotch
            modGlobals.BaseX(6) = -BCrotchExt
            modGlobals.BaseY(6) = Outseam - Crotch
            modGlobals.BaseX(7) = BCrotchExt / 2                              'Outseam Line
            ' The crotch line less half the knee-to-waist distance. Outseam 42, Crotch 10 and
            ' KneeDepth 22 give 22.
            modGlobals.BaseY(7) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            modGlobals.BaseX(8) = -BCrotchExt / 2
            modGlobals.BaseY(8) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            modGlobals.BaseX(9) = Bhem / 2  'KneeDepth  'Side KneeWidth'
            modGlobals.BaseY(9) = KneeDepth
            modGlobals.BaseX(10) = -Bhem / 2
            modGlobals.BaseY(10) = KneeDepth
            modGlobals.BaseX(11) = Bhem / 2
            modGlobals.BaseY(11) = 0  'Bottom of Pant 
            modGlobals.BaseX(12) = -Bhem / 2
            modGlobals.BaseY(12) = 0
            ' The back pairs have the opposite X signs from the matching front points. For
            ' example, point 13 is on the negative side here and on the positive side in
            ' PantsFront.
            modGlobals.BaseX(13) = -(BHip - SDart) '  HipWidth - Side Seam LIne
            modGlobals.BaseY(13) = Outseam
            modGlobals.BaseX(14) = BHip - SDart
            modGlobals.BaseY(14) = Outseam
            modGlobals.BaseX(15) = -BHip 'Side HipLine
            modGlobals.BaseY(15) = Outseam - HipDepth
            modGlobals.BaseX(16) = BHip
            modGlobals.BaseY(16) = Outseam - HipDepth
            modGlobals.BaseX(17) = -Bhem / 2  '  Side Knee Line 
            modGlobals.BaseY(17) = 0
            modGlobals.BaseX(18) = Bhem / 2
            modGlobals.BaseY(18) = 0
            ' Back dart marks are ordered from the outside inward: Cwd plus the whole back dart,
            ' then plus half, then Cwd itself at 23 and 24.
            modGlobals.BaseX(19) = -(Cwd + BDart)   ' CWD line
            modGlobals.BaseY(19) = Outseam
            modGlobals.BaseX(20) = Cwd + BDart
            modGlobals.BaseY(20) = Outseam
            modGlobals.BaseX(21) = -(Cwd + BDart / 2)  ' 2nd (closest to side) dart
            modGlobals.BaseY(21) = Outseam
            modGlobals.BaseX(22) = Cwd + BDart / 2
            modGlobals.BaseY(22) = Outseam
            modGlobals.BaseX(23) = -Cwd   'Back rake mark
            modGlobals.BaseY(23) = Outseam
            modGlobals.BaseX(24) = Cwd  ' (Cwd + Bdart) or 1st (closer to CB) Dart
            modGlobals.BaseY(24) = Outseam
            modGlobals.BaseX(25) = -(Cwd + BDart / 2) ' Outseam + HipDepth line
            ' The back dart ends sit one unit above the hip line, where the front ones sit on it.
            modGlobals.BaseY(25) = Outseam - HipDepth + 1
            modGlobals.BaseX(26) = Cwd + BDart / 2
            modGlobals.BaseY(26) = Outseam - HipDepth + 1

            For i = 0 To 26
                modGlobals.XCoor(i) = modGlobals.ClientX(i) - modGlobals.BaseX(i)
                modGlobals.YCoor(i) = modGlobals.ClientY(i) - modGlobals.BaseY(i)
            Next i

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module

Module modPocketStyles
    Private Height As Double
    Private Cf As Double
    Private ChestCir As Double
    Private Cb As Double
    Private Outseam As Double
    Private HipCir As Double
    Private FChest As Double
    Private FHip As Double

    Friend Sub UpperPocketStyle()
        Try
            ReDim modGlobals.XCoor(9)
            ReDim modGlobals.YCoor(9)
            ReDim modGlobals.BaseX(9)
            ReDim modGlobals.BaseY(9)


            ' BaseValues is read by fixed position, with 0 as the front length, 4 as the chest and
            ' 12 as the back length. For a body type outside 0 to 2, Cf and ChestCir keep the
            ' values left by the previous call.
            Select Case modStructures.udtGlobal.BodyType
                Case 0  ' Womens
                    Cf = modGlobals.BaseValues(0)
                    ChestCir = modGlobals.BaseValues(4)

                Case 1
                    Cf = modGlobals.BaseValues(0)
                    ChestCir = modGlobals.BaseValues(4)

                Case 2      ' Childrens
                    ChestCir = modGlobals.BaseValues(4)
                    Cb = modGlobals.BaseValues(12)       ' Jul 16, 2008 fixed formula
                    ' Children's front length is taken from the back length. Cb 16 gives Cf 14.5.
                    Cf = Cb - 1.5
            End Select

            ' With ChestCir 36, the pocket's side points fall at X ±9.
            FChest = ChestCir / 4

            ' Points 0, 3 and 4 sit at the origin, 1 and 2 sit at height Cf on the centre line,
            ' and 5 to 8 form a box one quarter-chest wide on each side.
            modGlobals.BaseX(0) = 0
            modGlobals.BaseY(0) = 0
            modGlobals.BaseX(1) = 0
            modGlobals.BaseY(1) = Cf
            modGlobals.BaseX(2) = 0
            modGlobals.BaseY(2) = Cf  '3 point
            modGlobals.BaseX(3) = 0
            modGlobals.BaseY(3) = 0
            modGlobals.BaseX(4) = 0
            modGlobals.BaseY(4) = 0
            modGlobals.BaseX(5) = FChest
            modGlobals.BaseY(5) = Cf
            modGlobals.BaseX(6) = -FChest
            modGlobals.BaseY(6) = Cf
            modGlobals.BaseX(7) = FChest
            modGlobals.BaseY(7) = 0
            modGlobals.BaseX(8) = -FChest
            modGlobals.BaseY(8) = 0

            ' Only points 0 to 8 are offset, though the arrays hold ten entries.
            For i As Integer = 0 To 8
                modGlobals.XCoor(i) = modGlobals.ClientX(i) - modGlobals.BaseX(i)
                modGlobals.YCoor(i) = modGlobals.ClientY(i) - modGlobals.BaseY(i)
            Next i

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub LowerPocketStyle()
        Try
            ReDim modGlobals.XCoor(9)
            ReDim modGlobals.YCoor(9)
            ReDim modGlobals.BaseX(9)
            ReDim modGlobals.BaseY(9)

            ' These values are read straight from BaseValues by position, whatever the body type.
            HipCir = modGlobals.BaseValues(8)
            Height = modGlobals.BaseValues(10)
            Cb = modGlobals.BaseValues(12)

            ' Outseam is reused here as the lower pocket depth, one eighth of the height. Height
            ' 64 gives a depth of 8.
            Outseam = Height / 8    ''depth  of lower pocket/ defined above Cf
            FHip = HipCir / 4

            ' The points are laid out like the upper pocket, but the box is one quarter-hip wide
            ' and as tall as the pocket depth. HipCir 40 gives X ±10.
            modGlobals.BaseX(0) = 0
            modGlobals.BaseY(0) = 0
            modGlobals.BaseX(1) = 0
            modGlobals.BaseY(1) = Outseam
            modGlobals.BaseX(2) = 0
            modGlobals.BaseY(2) = Outseam  '3 point
            modGlobals.BaseX(3) = 0
            modGlobals.BaseY(3) = 0
            modGlobals.BaseX(4) = 0
            modGlobals.BaseY(4) = 0
            modGlobals.BaseX(5) = FHip
            modGlobals.BaseY(5) = Outseam
            modGlobals.BaseX(6) = -FHip
            modGlobals.BaseY(6) = Outseam
            modGlobals.BaseX(7) = FHip
            modGlobals.BaseY(7) = 0
            modGlobals.BaseX(8) = -FHip
            modGlobals.BaseY(8) = 0

            For i As Integer = 0 To 8
                modGlobals.XCoor(i) = modGlobals.ClientX(i) - modGlobals.BaseX(i)
                modGlobals.YCoor(i) = modGlobals.ClientY(i) - modGlobals.BaseY(i)
            Next i

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module

Module modPatternsDBRecords
    Friend Sub LoadPatternRecord()
        Dim index As Integer, x As Integer
        Dim PieceNames As String = "", sTextValue As String = ""
        Dim Start As Integer

        ' The connection is never opened here, since the data adapter's Fill opens and closes it
        ' when it is closed. It is disposed in Finally.
        Dim cnStyles As New SqlServerCe.SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim tblStyles As New DataTable
        Dim daStylesLoad As SqlServerCe.SqlCeDataAdapter = Nothing

        Try
            ' StyleNum and BodyType are passed as parameters rather than joined into the SQL text.
            ' Only the first matching row is used.
            strSQL = "SELECT * FROM Styles " &
                "WHERE StyleNum = @StyleNum AND BodyType = @BodyType"

            Dim rowStyles As DataRow
            daStylesLoad = New SqlServerCe.SqlCeDataAdapter(strSQL, cnStyles)
            ' Appending an empty string turns a Nothing style number into an empty string before
            ' it is bound.
            daStylesLoad.SelectCommand.Parameters.AddWithValue("@StyleNum", udtStyle.StyleNum & "")
            daStylesLoad.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            daStylesLoad.Fill(tblStyles)

            If tblStyles.Rows.Count <> 0 Then
                rowStyles = tblStyles.Rows(0)

                ' Each count is set only when the column is neither null nor empty. Otherwise
                ' udtPatterns keeps its value from an earlier load, and that value sizes the
                ' arrays below.
                If Not System.DBNull.Value.Equals(rowStyles("NumPieces")) AndAlso CStr(rowStyles("NumPieces")) <> "" Then
                    udtPatterns.NumPieces = CInt(rowStyles("NumPieces"))
                End If
                If Not System.DBNull.Value.Equals(rowStyles("TagsDone")) AndAlso CStr(rowStyles("TagsDone")) <> "" Then
                    udtPatterns.TagsDone = CInt(rowStyles("TagsDone"))
                End If
                If Not System.DBNull.Value.Equals(rowStyles("RulesDone")) AndAlso CStr(rowStyles("RulesDone")) <> "" Then
                    udtPatterns.RulesDone = CInt(rowStyles("RulesDone"))
                End If
                ' ReDim clears any old names and makes NumPieces + 1 slots. Only 0 to NumPieces -
                ' 1 are filled.
                ReDim udtPatterns.PieceNames(udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(rowStyles("PieceNames")) Then
                    PieceNames = CStr(rowStyles("PieceNames"))
                End If
                ' Parses a comma-separated list, where Start = 0 marks the first pass. An entry is
                ' read only when a comma follows it, so each entry needs a trailing comma. For
                ' "Front,Back," with two pieces, the first pass finds the comma at 6 and takes
                ' "Front", and the second starts at 7, finds the comma at 11 and takes "Back".
                ' When no comma is found, the earlier sTextValue is stored again.
                For x = 0 To udtPatterns.NumPieces - 1
                    If Start = 0 Then
                        Start = 1
                    Else
                        Start = index + 1
                    End If
                    index = InStr(Start, PieceNames, ",")
                    If index > 0 Then
                        sTextValue = Mid(PieceNames, Start, index - Start)
                    End If
                    udtPatterns.PieceNames(x) = sTextValue
                Next

                ' The list, text, index and Start must be reset before the next list. Start = 0
                ' makes the parser begin at character 1, and a cleared sTextValue keeps values
                ' from one list out of the next.
                PieceNames = ""
                sTextValue = ""
                index = 0
                Start = 0

                ReDim udtPatterns.PieceTypes(udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(rowStyles("PieceTypes")) Then
                    PieceNames = CStr(rowStyles("PieceTypes"))
                End If
                For x = 0 To udtPatterns.NumPieces - 1
                    If Start = 0 Then
                        Start = 1
                    Else
                        Start = index + 1
                    End If
                    index = InStr(Start, PieceNames, ",")
                    If index > 0 Then
                        sTextValue = Mid(PieceNames, Start, index - Start)
                    End If
                    udtPatterns.PieceTypes(x) = sTextValue
                Next

                PieceNames = ""
                sTextValue = ""
                index = 0
                Start = 0
                ' Body sides are stored as integers, and a slot is set only when an entry was
                ' read. Empty slots stay at the zero left by ReDim.
                ReDim udtPatterns.BodySide(udtPatterns.NumPieces)
                If Not System.DBNull.Value.Equals(rowStyles("BodySide")) AndAlso CStr(rowStyles("BodySide")) <> "" Then
                    PieceNames = CStr(rowStyles("BodySide"))
                End If
                For x = 0 To udtPatterns.NumPieces - 1
                    If Start = 0 Then
                        Start = 1
                    Else
                        Start = index + 1
                    End If
                    index = InStr(Start, PieceNames, ",")
                    If index > 0 Then
                        sTextValue = Mid(PieceNames, Start, index - Start)
                    End If
                    If sTextValue <> "" Then
                        udtPatterns.BodySide(x) = CInt(sTextValue)
                    End If
                Next
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Cleanup runs whether or not loading failed. The adapter may still be Nothing if the
            ' error came before it was created.
            tblStyles.Dispose()
            If daStylesLoad IsNot Nothing Then
                daStylesLoad.SelectCommand.Dispose()
                daStylesLoad.Dispose()
            End If
            cnStyles.Dispose()
        End Try
    End Sub
End Module
