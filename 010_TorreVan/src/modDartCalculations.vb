''' <summary>
''' Turns body circumferences into garment-pattern values. Step tables map a circumference or a
''' difference between two of them to a fixed allowance, and quarter-circumference splits give front
''' and back widths. CalcDartAngle combines CWDart with the geometry helpers LINELENGTH, Locate and
''' CalcAngle to return an angle through a ByRef argument. The routines share no state, so they can
''' be called in any order.
''' </summary>
Module modDartCalculations
   Friend Sub BustCupAdjustment(ChestCir As Double, Underbust As Double, ByRef BustAdj As Double)
      Dim iAdj As Integer = 0

      ' Assigning the Double difference to an Integer rounds it to the nearest whole number, with
      ' halves going to even. For example, chest 40.5 and underbust 32 give 4.5, which rounds to
      ' 4.
      iAdj = ChestCir - (Underbust + 4.0)

      ' A chest smaller than underbust plus 4 is clamped to 1, so it gets the same -0.1875 as a
      ' difference of 1.
      If iAdj < 1 Then iAdj = 1

      Select Case iAdj
         Case 1 : BustAdj = -0.1875
         Case 2 : BustAdj = 0
         ' Each unit past 2 adds 0.1875. For example, 4 gives (4-2)*0.375/2 = 0.375.
         Case Else : BustAdj = (iAdj - 2) * 0.375 / 2.0
      End Select
   End Sub

   ''' <summary>
   ''' DartAngle comes from CalcAngle on the apex point uOPoints, the derived point P1 and the hip
   ''' point P2. Apart from Cf, BustApex, BustDepth, WaistCir and HipCir, the other inputs only
   ''' reach values that never feed into DartAngle.
   ''' </summary>
   Friend Sub CalcDartAngle(Cf As Double, Cb As Double, ChestCir As Double, WaistCir As Double, HipCir As Double, BustApex As Double, BustDepth As Double, Underbust As Double, ByRef DartAngle As Double)
      Dim FChest As Double = 0
      Dim BChest As Double = 0
      Dim FWaist As Double = 0
      Dim BWaist As Double = 0
      Dim FHip As Double = 0
      Dim BHip As Double = 0
      Dim WaistDart As Double = 0
      Dim MForward As Double = 0
      Dim InVertLine As Double = 0
      Dim BustLength As Double = 0
      Dim BackDart As Double = 0
      Dim BustEase As Double = 0
      Dim BodiceFrontLength As Double = 0
      Dim BustDart As Double = 0
      Dim DartDegrees As Double = 0
      Dim P1 As New modStructures.Point2d
      Dim P2 As New modStructures.Point2d
      Dim P3 As New modStructures.Point2d
      Dim uIPoint As New modStructures.Point2d

      Dim uOPoints As New modStructures.Point2d

      Dim BustLength2 As Double = 0

      'Bust FORWARD  
      MForward = Cf / 3 * 2

      BodiceFrontLength = ChestCir / 2

      'Bust ease 
      BustEase = (Underbust + 4.0) / 4
      BChest = (ChestCir / 4) - BustEase
      FChest = (ChestCir / 4) + BChest


      FWaist = WaistCir / 4
      BWaist = WaistCir / 4

      FHip = HipCir / 4

      'Get Waist adjustment for back.
      WaistDart = CWDart(WaistCir)


      BackDart = MForward + 1 - (Cb / 2)

      'Back Dart  
      uOPoints.X = BustApex / 2
      ' The apex is placed at half of BustApex across and Cf + 2.75 - BustDepth up from the Y = 0
      ' baseline.
      uOPoints.Y = Cf + 2.75 - BustDepth
      ' This keeps the waist point at least 1/8 short of the apex X. For example, BustApex 7 gives
      ' an X of 3.5, so a CWDart of 2.625 is kept, while 3.75 would become 3.375.
      If WaistDart >= uOPoints.X Then WaistDart = uOPoints.X - 0.125

      BustDart = BackDartWidth(ChestCir, WaistCir)

      P3.X = WaistDart
      P3.Y = 0

      ' This apex-to-waist distance is used again at the Locate call below to place P1 at the same
      ' distance from the apex.
      BustLength = LINELENGTH(uOPoints, P3)
      P2.X = FHip - 0.75
      P2.Y = 0
      ' This is a length, FWaist minus WaistDart, that is passed to Locate together with P2 and P3
      ' to produce uIPoint.
      DartDegrees = FWaist - WaistDart
      InVertLine = LINELENGTH(uOPoints, P2)
      Locate(P2, P3, DartDegrees, uIPoint)
      Locate(uOPoints, uIPoint, BustLength, P1)

      DartAngle = CalcAngle(uOPoints, P1, P2)
      BustLength2 = -RAD2DEG(DartAngle)
   End Sub

   Friend Function BackDartWidth(ChestCir As Double, WaistCir As Double) As Double
      Dim zWidth As Double = 0

      zWidth = ChestCir - WaistCir

      ' The allowance grows by 1/16 for each whole unit that chest exceeds waist. For example, 36
      ' and 28 differ by 8, which falls in the (7, 8] band and gives 0.6875.
      If zWidth > 0 And zWidth <= 1 Then
         Return 0.25
      ElseIf zWidth > 1 And zWidth <= 2 Then
         Return 0.3125
      ElseIf zWidth > 2 And zWidth <= 3 Then
         Return 0.375
      ElseIf zWidth > 3 And zWidth <= 4 Then
         Return 0.4375
      ElseIf zWidth > 4 And zWidth <= 5 Then
         Return 0.5
      ElseIf zWidth > 5 And zWidth <= 6 Then
         Return 0.5625
      ElseIf zWidth > 6 And zWidth <= 7 Then
         Return 0.625
      ElseIf zWidth > 7 And zWidth <= 8 Then
         Return 0.6875
      ElseIf zWidth > 8 And zWidth <= 9 Then
         Return 0.75
      ElseIf zWidth > 9 And zWidth <= 10 Then
         Return 0.8125
      ElseIf zWidth > 10 And zWidth <= 11 Then
         Return 0.875
      ElseIf zWidth > 11 And zWidth <= 12 Then
         Return 0.9375
      ElseIf zWidth > 12 And zWidth <= 13 Then
         Return 1.0
      ElseIf zWidth > 13 And zWidth <= 14 Then
         Return 1.0625
      ElseIf zWidth > 14 And zWidth <= 15 Then
         Return 1.125
      ElseIf zWidth > 15 Then
         Return 1.1875
      Else
         ' A chest equal to or smaller than the waist lands here.
         Return 0.125
      End If
   End Function

   Friend Function CWDart(WaistCir As Double) As Double
      Dim nCwDart As Double

      ' Every test runs without ElseIf, so the last match wins. A waist of 0 also meets the next
      ' test and returns 1.625. For example, 28 falls in (26.5, 28.5] and gives 2.625.
      If WaistCir = 0 Then nCwDart = 0.0
      If WaistCir <= 17.5 Then nCwDart = 1.625
      If WaistCir > 17.5 And WaistCir <= 19 Then nCwDart = 1.75
      If WaistCir > 19 And WaistCir <= 21.5 Then nCwDart = 1.875
      If WaistCir > 21.5 And WaistCir <= 22.5 Then nCwDart = 2.0
      If WaistCir > 22.5 And WaistCir <= 23.5 Then nCwDart = 2.125
      If WaistCir > 23.5 And WaistCir <= 24.5 Then nCwDart = 2.25
      If WaistCir > 24.5 And WaistCir <= 25.5 Then nCwDart = 2.375
      If WaistCir > 25.5 And WaistCir <= 26.5 Then nCwDart = 2.5
      If WaistCir > 26.5 And WaistCir <= 28.5 Then nCwDart = 2.625
      If WaistCir > 28.5 And WaistCir <= 30.5 Then nCwDart = 2.75
      If WaistCir > 30.5 And WaistCir <= 32.5 Then nCwDart = 2.875
      If WaistCir > 32.5 And WaistCir <= 34.5 Then nCwDart = 3.0
      If WaistCir > 34.5 And WaistCir <= 36.5 Then nCwDart = 3.125
      If WaistCir > 36.5 And WaistCir <= 38.5 Then nCwDart = 3.25
      If WaistCir > 38.5 And WaistCir <= 40.5 Then nCwDart = 3.375
      If WaistCir > 40.5 And WaistCir <= 42.5 Then nCwDart = 3.5
      If WaistCir > 42.5 And WaistCir <= 44.5 Then nCwDart = 3.625
      If WaistCir > 44.5 And WaistCir <= 46.5 Then nCwDart = 3.75
      If WaistCir > 46.5 And WaistCir <= 48.5 Then nCwDart = 3.875
      If WaistCir > 48.5 And WaistCir <= 50.5 Then nCwDart = 4.0
      If WaistCir > 50.5 And WaistCir <= 52.5 Then nCwDart = 4.125
      If WaistCir > 52.5 And WaistCir <= 54.5 Then nCwDart = 4.25
      If WaistCir > 54.5 And WaistCir <= 56.5 Then nCwDart = 4.375
      If WaistCir > 56.5 And WaistCir <= 58.5 Then nCwDart = 4.5
      If WaistCir > 58.5 Then nCwDart = 4.625

      Return nCwDart
   End Function

   Friend Sub GetChest(ChestCir As Double, Underbust As Double, ByRef FChest As Double, ByRef BChest As Double)
      Dim BustEase As Double = 0

      'Back Chest  
      BChest = (Underbust + 4.0) / 4

      'Bust ease 
      BustEase = (ChestCir / 4) - BChest

      ' This clamp stops FChest from falling below a quarter of the chest when the underbust is
      ' large.
      If BustEase < 0 Then BustEase = 0

      FChest = (ChestCir / 4) + (BustEase)
   End Sub

   Friend Sub GetWaist(WaistCir As Double, ByRef FWaist As Double, ByRef BWaist As Double)
      ' The 3/8 shift from back to front keeps FWaist + BWaist equal to half the waist.
      FWaist = WaistCir / 4 + 0.375
      BWaist = WaistCir / 4 - 0.375
   End Sub

   Friend Sub GetHip(HipCir As Double, ByRef FHip As Double, ByRef BHip As Double)
      ' The 1/2 shift works in the same way, so FHip + BHip equals half the hip.
      FHip = HipCir / 4 + 0.5
      BHip = HipCir / 4 - 0.5
   End Sub

   Friend Function INSEAMLENGTH(HipCir As Double) As Double

      Dim zIns As Double = 0

      Try


         ' As in CWDart, each test runs in turn. A hip of 0 is overwritten to 0.875 by the next
         ' test.
         If HipCir = 0 Then zIns = 0.0
         If HipCir <= 21 Then zIns = 0.875
         If HipCir > 21 And HipCir <= 25 Then zIns = 1.0
         If HipCir > 25 And HipCir <= 29 Then zIns = 1.25
         If HipCir > 29 And HipCir <= 33 Then zIns = 1.375
         If HipCir > 33 And HipCir <= 37 Then zIns = 1.5
         If HipCir > 37 And HipCir <= 41 Then zIns = 1.625
         If HipCir > 41 And HipCir <= 45 Then zIns = 1.75
         If HipCir > 45 And HipCir <= 49 Then zIns = 1.875
         If HipCir > 49 And HipCir <= 53 Then zIns = 2.0
         If HipCir > 53 And HipCir <= 57 Then zIns = 2.125
         If HipCir > 57 And HipCir <= 61 Then zIns = 2.25
         If HipCir > 61 And HipCir <= 65 Then zIns = 2.375
         If HipCir > 65 And HipCir <= 69 Then zIns = 2.5
         If HipCir > 69 And HipCir <= 73 Then zIns = 2.625
         If HipCir > 73 And HipCir <= 77 Then zIns = 2.75
         If HipCir > 77 And HipCir <= 81 Then zIns = 2.875
         If HipCir > 81 Then zIns = 3.0
         INSEAMLENGTH = zIns
      Catch ex As Exception
         Dim source As String = Reflection.MethodBase.GetCurrentMethod().Name
         ' When an exception reaches this handler, the function returns its default of 0, because
         ' nothing was assigned to it.
         GeneralError(source, ex)
      End Try
   End Function
End Module
