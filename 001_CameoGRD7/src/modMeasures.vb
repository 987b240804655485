' Derives an underbust measurement from a chest circumference and the bra cup size held in
' udtMeas.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Module modMeasures

   ''' <summary>
   ''' Subtracts 3 for cup AA and one more for each later letter, up to 20 for Q, then rounds with
   ''' CInt, which sends halves to the even number: chest 36.5 with cup C gives 30.5, returned as
   ''' 30. Any other cup text reaches End Function and returns 0.
   ''' </summary>
   Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double

      Select Case udtMeas.BraCupSize
         Case "AA"
            Return CInt(ChestCir - 3)
         Case "A"
            Return CInt(ChestCir - 4)
         Case "B"
            Return CInt(ChestCir - 5)
         Case "C"
            Return CInt(ChestCir - 6)
         Case "D"
            Return CInt(ChestCir - 7)
         Case "E"
            Return CInt(ChestCir - 8)
         Case "F"
            Return CInt(ChestCir - 9)
         Case "G"
            Return CInt(ChestCir - 10)
         Case "H"
            Return CInt(ChestCir - 11)
         Case "I"
            Return CInt(ChestCir - 12)
         Case "J"
            Return CInt(ChestCir - 13)
         Case "K"
            Return CInt(ChestCir - 14)
         Case "L"
            Return CInt(ChestCir - 15)
         Case "M"
            Return CInt(ChestCir - 16)
         Case "N"
            Return CInt(ChestCir - 17)
         Case "O"
            Return CInt(ChestCir - 18)
         Case "P"
            Return CInt(ChestCir - 19)
         Case "Q"
            Return CInt(ChestCir - 20)
      End Select

   End Function

End Module
