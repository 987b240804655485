Module modDartCalculations

   Friend Function CWDart(WaistCir As Double) As Double
      Dim nCwDart As Double

      ' The tests run in order and a later match overwrites an earlier one. Any waist up to 17.5,
      ' zero included, ends at 1.625, and NaN matches nothing and stays 0.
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

End Module
