' Moves body measurements into the shared udtMeas record and estimates an underbust from what it
' holds. GetMeasures reads the measurement form's textboxes and bra-size box, divides each number
' by udtGlobal.dUnits and rounds it to udtGlobal.RoundUnits decimals. GetUnderbustMeasurement then
' reads udtMeas.ChestCir and udtMeas.BraCupSize. Its result therefore depends on whichever of
' GetMeasures or LoadMeasurementChart last filled those fields.
Option Strict Off
Option Explicit On
Imports System.IO

Module modMeasures
    Dim sHTMLName As String = ""
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""



    '**************************************************************************************
    '* Name: GetUnderbustMeasurement()
    '* Type: Function
    '* Purpose: Give a reasonable underbust estimate based upon the bra cup.
    '**************************************************************************************
    Friend Function GetUnderbustMeasurement(ChestCir As Double) As Double

        ' The result comes from udtMeas.ChestCir and udtMeas.BraCupSize. The cup text must equal a
        ' case exactly, so any text not listed here falls through to Case Else.
        Select Case udtMeas.BraCupSize
            ' Each cup subtracts one more than the cup before it, from 3 for AA up to 20 for Q.
            ' For example, cup C with a chest of 36 gives 36 - 6 = 30.
            Case "AA"
                Return udtMeas.ChestCir - 3.0
            Case "A"
                Return udtMeas.ChestCir - 4.0
            Case "B"
                Return udtMeas.ChestCir - 5.0
            Case "C"
                Return udtMeas.ChestCir - 6.0
            Case "D"
                Return udtMeas.ChestCir - 7.0
            Case "E"
                Return udtMeas.ChestCir - 8.0
            Case "F"
                Return udtMeas.ChestCir - 9.0
            Case "G"
                Return udtMeas.ChestCir - 10.0
            Case "H"
                Return udtMeas.ChestCir - 11.0
            Case "I"
                Return udtMeas.ChestCir - 12.0
            Case "J"
                Return udtMeas.ChestCir - 13.0
            Case "K"
                Return udtMeas.ChestCir - 14.0
            Case "L"
                Return udtMeas.ChestCir - 15.0
            Case "M"
                Return udtMeas.ChestCir - 16.0
            Case "N"
                Return udtMeas.ChestCir - 17.0
            Case "O"
                Return udtMeas.ChestCir - 18.0
            Case "P"
                Return udtMeas.ChestCir - 19.0
            Case "Q"
                Return udtMeas.ChestCir - 20.0
            ' Unlisted cup text subtracts 4, the same as cup A, so a chest of 34 gives 30.
            Case Else
                'If there is no cup size selected, return nominal 4 inches
                Return udtMeas.ChestCir - 4

        End Select

    End Function

    '**************************************************************************************
    '* Name: GetMeasures()
    '* Type: Subroutine
    '* Purpose: Get the measures open on form from textboxes and put them in an UDT for use
    '* later.
    '**************************************************************************************
    Friend Sub GetMeasures()
        Dim sErrString As String

        ' If CDbl cannot convert an entry, an exception is raised here and passed to GeneralError.
        ' Fields assigned before that entry keep their new values, and later fields keep whatever
        ' udtMeas already held.
        Try
            With frmMeasure
                udtMeas.ChartName = Trim(.txtChartName.Text)
                ' An empty box leaves its field unchanged. Otherwise the text is divided by
                ' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals, so with dUnits 2
                ' and RoundUnits 1 an entry of 7.25 gives 3.625, stored as 3.6.
                If txtMeasure(1).Text <> "" Then udtMeas.ChestCir = Math.Round(CDbl(txtMeasure(1).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(2).Text <> "" Then udtMeas.Cb = Math.Round(CDbl(txtMeasure(2).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(3).Text <> "" Then udtMeas.BWidth = Math.Round(CDbl(txtMeasure(3).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(4).Text <> "" Then udtMeas.BSlope = Math.Round(CDbl(txtMeasure(4).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(5).Text <> "" Then udtMeas.NeckCir = Math.Round(CDbl(txtMeasure(5).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(6).Text <> "" Then udtMeas.WaistCir = Math.Round(CDbl(txtMeasure(6).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(7).Text <> "" Then udtMeas.HipCir = Math.Round(CDbl(txtMeasure(7).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(8).Text <> "" Then udtMeas.CrotchLength = Math.Round(CDbl(txtMeasure(8).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(9).Text <> "" Then udtMeas.ShWrist = Math.Round(CDbl(txtMeasure(9).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(10).Text <> "" Then udtMeas.Bicep = Math.Round(CDbl(txtMeasure(10).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(11).Text <> "" Then udtMeas.Height = Math.Round(CDbl(txtMeasure(11).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(12).Text <> "" Then udtMeas.BustDepth = Math.Round(CDbl(txtMeasure(12).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(13).Text <> "" Then udtMeas.BustPoint = Math.Round(CDbl(txtMeasure(13).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' GetUnderbustMeasurement matches this trimmed cup text against its cases.
                udtMeas.BraCupSize = Trim(cmbBraSize.Text)
                If txtMeasure(14).Text <> "" Then udtMeas.BraBustCir = Math.Round(CDbl(txtMeasure(14).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(15).Text <> "" Then udtMeas.BraBustPt = Math.Round(CDbl(txtMeasure(15).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(16).Text <> "" Then udtMeas.BustMound = Math.Round(CDbl(txtMeasure(16).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(17).Text <> "" Then udtMeas.BustCurve = Math.Round(CDbl(txtMeasure(17).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                If txtMeasure(18).Text <> "" Then udtMeas.BustRadius = Math.Round(CDbl(txtMeasure(18).Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' The date text is stored as typed, with no trimming and no date check.
                udtMeas.DateEntered = .txtDate.Text
                udtMeas.Notes = Trim(.rtfNotes.Text)
            End With
        Catch ex As Exception
            ' The current method's name tells GeneralError where the failure happened.
            sErrString = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sErrString, ex)
        End Try

    End Sub

End Module
