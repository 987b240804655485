' Computes per-point offsets between a client pocket layout and a base pocket layout. Each routine
' builds nine base points from BaseValues, in the same arrangement that the matching routine in
' modPocketStylesClient builds from ClientValues. It then stores ClientX/ClientY minus BaseX/BaseY
' in XCoor/YCoor. The matching client routine must run first, because the loop here only reads
' ClientX and ClientY and never fills them.
Option Explicit On
Imports DevExpress.XtraBars

Module modPocketStyles
    Private Height As Double = 0
    Private Cf As Double = 0
    Private ChestCir As Double = 0
    Private Cb As Double = 0
    Private Outseam As Double = 0
    Private HipCir As Double = 0
    Private FChest As Double = 0
    Private FHip As Double = 0

    Friend Sub UpperPocketStyle()
        Try
            Dim i As Integer
            ' ReDim without Preserve resets every entry to zero; indices 0 to 9 exist, but only 0
            ' to 8 are set, so index 9 stays 0.
            ReDim XCoor(9)
            ReDim YCoor(9)
            ReDim BaseX(9)
            ReDim BaseY(9)

            ' Only body types 0 to 2 assign Cf and ChestCir, so any other value reuses whatever
            ' the previous call left in these module-level fields.
            Select Case udtGlobal.BodyType
                Case 0
                    Cf = BaseValues(0)
                    ChestCir = BaseValues(4)
                Case 1
                    Cf = BaseValues(0)
                    ChestCir = BaseValues(4)
                Case 2
                    ChestCir = BaseValues(4)
                    Cb = BaseValues(12)
                    ' Body type 2 derives the height from BaseValues(12) instead, e.g. 16 gives Cf
                    ' = 14.5.
                    Cf = Cb - 1.5
            End Select

            FChest = ChestCir / 4

            ' Points 0, 3 and 4 sit at the origin, 1 and 2 at height Cf, and 5 to 8 at the corners
            ' of a box 2 * FChest wide and Cf high.
            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = Cf
            BaseX(2) = 0
            BaseY(2) = Cf
            BaseX(3) = 0
            BaseY(3) = 0
            BaseX(4) = 0
            BaseY(4) = 0
            BaseX(5) = FChest
            BaseY(5) = Cf
            BaseX(6) = -FChest
            BaseY(6) = Cf
            BaseX(7) = FChest
            BaseY(7) = 0
            BaseX(8) = -FChest
            BaseY(8) = 0

            ' A client chest of 44 against a base of 40 gives XCoor(5) = 11 - 10 = 1 and XCoor(6)
            ' = -11 + 10 = -1.
            For i = 0 To 8
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next
        Catch ex As Exception
            ' On failure the arrays may be left partly filled.
            Dim strRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strRoutine, ex)
        End Try
    End Sub

    Friend Sub LowerPocketStyle()
        Try
            Dim i As Integer

            ReDim XCoor(9)
            ReDim YCoor(9)
            ReDim BaseX(9)
            ReDim BaseY(9)

            HipCir = BaseValues(8)
            Height = BaseValues(10)
            Cb = BaseValues(12)
            ' The box height becomes one eighth of BaseValues(10), e.g. 64 gives 8, and the width
            ' is a quarter of the hip, e.g. 40 gives FHip = 10.
            Outseam = Height / 8
            FHip = HipCir / 4

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = Outseam
            BaseX(2) = 0
            BaseY(2) = Outseam
            BaseX(3) = 0
            BaseY(3) = 0
            BaseX(4) = 0
            BaseY(4) = 0
            BaseX(5) = FHip
            BaseY(5) = Outseam
            BaseX(6) = -FHip
            BaseY(6) = Outseam
            BaseX(7) = FHip
            BaseY(7) = 0
            BaseX(8) = -FHip
            BaseY(8) = 0

            For i = 0 To 8
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next
        Catch ex As Exception
            Dim strRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strRoutine, ex)
        End Try
    End Sub

End Module
