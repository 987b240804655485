' Builds the front sloper drawing on the front CAD canvas. It clears the canvas, then places named
' drawing symbols chosen from the current style text and the front waist dart count, and then
' builds the back drawing. Every placement reuses the shared SymbolName field and the same
' insertion point dpP0.
Imports CADEngineCameo.NET
Imports System.Math
Imports System.Drawing.PointF
Imports DevExpress.XtraEditors
Partial Module modDrawings
    Private dpP0 As modStructures.Point2d
    Private ReturnVal As Boolean = False

    Private SymbolName As String = ""
    Private iLength As Integer = 0

    Friend Sub GetSloperDrawing()
        Try
            ' The canvas stays hidden while symbols are placed, and the catch block shows it
            ' again.
            gsDrawFrontCAD.Visible = False
            gsDrawFrontCAD.ClearDrawing()

            ' Style text outside these four cases places nothing and leaves the canvas empty.
            Select Case udtStyleText.UStyle
                Case "Fitting Top"
                    SymbolName = "FittingTopFront"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Fitting Skirt"
                    SymbolName = "FittingSkirt"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Only counts 1 to 3 add a dart symbol. For example, 2 places WaistDart2 over
                    ' FittingSkirt, while 0 adds none.
                    Select Case udtStyle.NumFWaistDarts
                        Case 1
                            SymbolName = "WaistDart1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WaistDart2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WaistDart3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Fitting Pants"
                    SymbolName = "FittingPants"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' For pants, the crotch symbol comes after the base pants symbol and before
                    ' any dart.
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.NumFWaistDarts
                        Case 1
                            SymbolName = "WaistDart1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WaistDart2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WaistDart3"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Fitting Leotard"
                    SymbolName = "FittingLeotardFront"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' The result is stored in ReturnVal but not checked.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()

            ' The back drawing is built only when the front finished without an exception.
            GetSloperBackDrawing()
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
            gsDrawFrontCAD.Visible = True
        End Try
    End Sub

End Module
