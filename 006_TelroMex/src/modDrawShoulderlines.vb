' Draws the front and back shoulder seams and keeps the shoulder-length setting consistent with
' the back dart style. The front methods store the drawn seam length in gdFShLth. Back cases 0, 3
' and 9 use gdFShLth to place the back shoulder point, so those cases depend on a front method
' having run first. SetShoulderLength forces BDarts to 0 for any nonzero shoulder length, which
' sends the back seam through case 0.
Option Strict Off
Option Explicit On

Module modDrawShoulderlines
	
	Dim P0 As modStructures.Point2d
	Dim P1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim P3 As modStructures.Point2d
	Dim P4 As modStructures.Point2d
	Dim P5 As modStructures.Point2d
	
	Dim LegLength As Double
	
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	
	Friend Sub DrawFrontShoulderLine(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByRef ShoulderRight As modStructures.Point2d, ByRef ShoulderLeft As modStructures.Point2d)

        ' A positive length first sets the shoulder Y to 0.25 above the global front shoulder
        ' point. Locate then receives the negated length, and because ShoulderPt is ByRef the
        ' caller gets the moved point.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
        AddLineBP(NeckPt, ShoulderPt)

        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

    End Sub
	
	
	Friend Sub DrawBackShoulderLine(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d)

        ' Each zero coordinate is replaced separately from the global back points, so a point at
        ' (3, 0) keeps X 3 and takes only the global Y.
        If NeckPt.X = 0 Then NeckPt.X = gdpBNeckPt.X
        If NeckPt.Y = 0 Then NeckPt.Y = gdpBNeckPt.Y
        If ShoulderPt.X = 0 Then ShoulderPt.X = gdpBShldPt.X
        If ShoulderPt.Y = 0 Then ShoulderPt.Y = gdpBShldPt.Y


        ' BDarts values other than 0 to 4 and 9 draw nothing. Cases 0, 3 and 9 place ShoulderPt
        ' from the global back points, not from the arguments.
        Select Case (udtStyle.BDarts)
            Case 0
                Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                AddLineBP(NeckPt, ShoulderPt)
            Case 1

                'True shoulder dart
                CalcBackShoulderDarts()
                ' A False gbBackShoulderDart, or neckline style 4 or 15, gives a plain seam.
                ' Otherwise the seam is split at the left and right dart points, with two legs
                ' running to the dart point.
                If gbBackShoulderDart = False Or udtStyle.FNeckline = 4 Or udtStyle.FNeckline = 15 Then
                    AddLineBP(NeckPt, ShoulderPt)
                Else
                    AddLineBP(NeckPt, gdpLeftBackDt)

                    DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)

                    AddLineBP(ShoulderPt, gdpRightBackDt)

                    TrueBackShoulderDart()
                End If
            Case 2
                AddLineBP(NeckPt, ShoulderPt)
            Case 3

                CalcBackArmscyeDarts()

                Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                AddLineBP(gdpBNeckPt, ShoulderPt)

                DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
                DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)

                TrueBackShoulderDart()

            Case 9

                CalcBackArmscyeDarts()

                Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)
                AddLineBP(gdpBNeckPt, ShoulderPt)
            Case 4
                AddLineBP(NeckPt, ShoulderPt)

        End Select

    End Sub
	
	
	''' <summary>
	''' Uses gdpFNeckPt rather than the NeckPt argument for the neck end.
	''' </summary>
	Friend Sub DrawFrontDartsShoulderLine(ByVal NeckPt As modStructures.Point2d, ByVal ShoulderPt As modStructures.Point2d, ByVal ShoulderRight As modStructures.Point2d, ByVal ShoulderLeft As modStructures.Point2d)

        'Dart SHOULDER
        AddLineBP(gdpFNeckPt, ShoulderPt)

        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

    End Sub
	
	
	Friend Sub SetShoulderLength()

        Try

            ' A nonzero length locks the back darts to style 0. A zero length only re-enables
            ' button 1 and keeps BDarts as it was.
            If udtSetting.ShoulderLength <> 0 Then
                If Not UBDartBtns(1) Is Nothing Then UBDartBtns(1).Enabled = False
                If Not UBDartBtns(0) Is Nothing Then UBDartBtns(0).Checked = True
                udtStyle.BDarts = 0
            Else
                If Not UBDartBtns(1) Is Nothing Then UBDartBtns(1).Enabled = True
            End If

            ' Example: 0.5 gives armhole type 2, -0.25 gives 1, and 0.1 leaves the type unchanged.
            If udtSetting.ShoulderLength > (3 / 8) Then
                udtStyle.ArmholeType = 2
            ElseIf udtSetting.ShoulderLength <= -(1 / 4) Then
                udtStyle.ArmholeType = 1
            End If

            UpdateStyle()

        Catch ex As Exception

            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub
End Module
