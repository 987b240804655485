Option Explicit On
Imports DevExpress.XtraBars

''' <summary>
''' The base routine in modPocketStyles subtracts these points, so it must run after the matching
''' routine here.
''' </summary>
Module modPocketStylesClient
    Private Height As Double = 0
    Private Cf As Double = 0
    Private ChestCir As Double = 0
    Private Cb As Double = 0
    Private Outseam As Double = 0
    Private HipCir As Double = 0
    Private FChest As Double = 0
    Private FHip As Double = 0

    Friend Sub UpperPocketStyleClient()
        Try
            ' ReDim discards earlier points, so one style's client points replace the other's.
            ReDim ClientX(9)
            ReDim ClientY(9)

            Select Case udtGlobal.BodyType
                Case 0
                    Cf = ClientValues(0)
                    ChestCir = ClientValues(4)
                Case 1
                    Cf = ClientValues(0)
                    ChestCir = ClientValues(4)
                Case 2
                    ChestCir = ClientValues(4)
                    Cb = ClientValues(12)
                    ' Cb 18 gives Cf 16.5. Other BodyType values reuse the last Cf and ChestCir.
                    Cf = Cb - 1.5
            End Select

            ' Points 5 to 8 sit a quarter chest either side of centre, e.g. 40 gives 10.
            FChest = ChestCir / 4

            ClientX(0) = 0
            ClientY(0) = 0
            ClientX(1) = 0
            ClientY(1) = Cf
            ClientX(2) = 0
            ClientY(2) = Cf
            ClientX(3) = 0
            ClientY(3) = 0
            ClientX(4) = 0
            ClientY(4) = 0
            ClientX(5) = FChest
            ClientY(5) = Cf
            ClientX(6) = -FChest
            ClientY(6) = Cf
            ClientX(7) = FChest
            ClientY(7) = 0
            ClientX(8) = -FChest
            ClientY(8) = 0
        Catch ex As Exception
            ' Points not yet written when an error occurs stay zero.
            Dim strRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strRoutine, ex)
        End Try
    End Sub

    Friend Sub LowerPocketStyleClient()
        Try
            ReDim ClientX(9)
            ReDim ClientY(9)

            HipCir = ClientValues(8)
            Height = ClientValues(10)
            Cb = ClientValues(12)
            ' Height 176 gives 22.
            Outseam = Height / 8
            FHip = HipCir / 4

            ClientX(0) = 0
            ClientY(0) = 0
            ClientX(1) = 0
            ClientY(1) = Outseam
            ClientX(2) = 0
            ClientY(2) = Outseam
            ClientX(3) = 0
            ClientY(3) = 0
            ClientX(4) = 0
            ClientY(4) = 0
            ClientX(5) = FHip
            ClientY(5) = Outseam
            ClientX(6) = -FHip
            ClientY(6) = Outseam
            ClientX(7) = FHip
            ClientY(7) = 0
            ClientX(8) = -FHip
            ClientY(8) = 0
        Catch ex As Exception
            Dim strRoutine As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strRoutine, ex)
        End Try
    End Sub
End Module
