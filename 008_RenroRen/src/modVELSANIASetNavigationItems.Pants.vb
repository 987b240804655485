' Moves the pants step navigation one step forward, using module-wide state. It reads the step
' name in gsCurrentNav and picks the next step in a fixed order (Dart Style, Waistline, Closure,
' Pant Leg Style, Number Front Waist Darts, Number Back Waist Darts, Hemline Treatment, Skort
' Panel, Pant Length, Integrated Pocket) whose udtCount flag is True and whose udtStyle and
' udtStyleText values allow it. Integrated Pocket is the fallback end, where Next is switched off
' and Draft on. The chosen name is stored in gsPreviousNav and in giNavigation at giNavFlag, so
' the flags, style values and giNavFlag must be set before the call.
Option Compare Binary
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars
Partial Module modVELSANIASetNavigationItems

#Region "Pants"

    ''' <summary>
    ''' Each case checks only the steps after the current one, in order, and takes the first that
    ''' passes. So a step never moves backward, and any skipped step is only skipped for this call.
    ''' Because VB And does not short-circuit, every operand of each condition is evaluated, which
    ''' matters only if a call with side effects is ever added to one.
    ''' </summary>
    Friend Sub VELSANIAGetPantsCurrentNavItem()
        Try

            ' Option Compare Binary makes these matches case-sensitive, so "style" or an unknown
            ' name falls to Case Else and starts again from the first step.
            Select Case gsCurrentNav
                Case "Style"

                    ' From Style the chain starts at Dart Style, the same as Case Else, except for
                    ' the extra PantsHemline = 3 branch below.
                    If udtCount.DartStyle = True Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf (udtCount.PantLegStyle = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") Then
                        ' LDarts = 3 or a "Culottes" style blocks Pant Leg Style and both
                        ' dart-count steps, even when their udtCount flags are True.
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                        (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        ' The front count is blocked for LWaist 3, 5, 7, 8, 9 and 11. For example,
                        ' LWaist = 7 skips this step but still allows Number Back Waist Darts.
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                        (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        ' The back count is blocked for LWaist 3, 4, 5, 8, 9 and 11, so LWaist = 4
                        ' skips only this step, and 3, 5, 8, 9 and 11 skip both dart counts.
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        ' Hemline Treatment has no style test; only its udtCount flag decides it.
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtStyle.PantsHemline = 3 Then
                        ' Hemline 3 with no hemline step goes on as from the hemline step.
                        If (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                            ' This branch gives the same results as the two ElseIf branches after
                            ' it, so PantsHemline = 3 does not change where Style leads.
                            gsCurrentNav = "Skort Panel"
                        ElseIf udtCount.PantLenOption = True Then
                            gsCurrentNav = "Pant Length"
                        Else
                            gsCurrentNav = "Integrated Pocket"
                            ' Reaching the end step turns off Next and turns on Draft. Nothing in
                            ' this method turns them back, so the caller or other code must reset
                            ' them before moving forward again.
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: DartStyle was shown, LWaist is False, LClosure is True, so the next
                ' step is Closure.
                Case "Dart Style"
                    If udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf (udtCount.PantLegStyle = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Each later case repeats the same tests as the one before it, minus the step just
                ' passed. A condition change must be copied into every case that lists that step,
                ' and into Case Else.
                Case "Waistline"
                    If udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf (udtCount.PantLegStyle = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Example: PantLegStyle True but the style text is "Culottes" skips Pant Leg Style
                ' and both dart counts. With PantsHemline True, the next step is Hemline
                ' Treatment.
                Case "Closure"
                    If (udtCount.PantLegStyle = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: LWaist = 4 with both dart-count flags True gives Number Front Waist
                ' Darts here. The back count is then skipped when moving on from it.
                Case "Pant Leg Style"
                    If (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Only the back dart count and the steps after it remain.
                Case "Number Front Waist Darts"
                    If (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From here on, only Skort Panel carries a style test: it is skipped when LWaist
                ' is 3.
                Case "Number Back Waist Darts"
                    If udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: SkortPanel True with LWaist = 3 skips the panel, so the next step is
                ' Pant Length if PantLenOption is set, otherwise Integrated Pocket.
                Case "Hemline Treatment"
                    If (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Only Pant Length can still come before the end step.
                Case "Skort Panel"
                    If udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pant Length always leads straight to the end step.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any name not listed, including an empty string and "Integrated Pocket" itself,
                ' restarts the chain from its first step. So calling again at the end moves back
                ' to the earliest enabled step.
                Case Else
                    If udtCount.DartStyle = True Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf (udtCount.PantLegStyle = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf (udtCount.NumFWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 7) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf (udtCount.NumBWaistDarts = True) And (udtStyle.LDarts <> 3) And (udtStyleText.LStyle <> "Culottes") And (udtStyle.LWaist <> 3) And (udtStyle.LWaist <> 4) And (udtStyle.LWaist <> 8) And _
                       (udtStyle.LWaist <> 5) And (udtStyle.LWaist <> 9) And (udtStyle.LWaist <> 11) Then
                        gsCurrentNav = "Number Back Waist Darts"

                    ElseIf udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf (udtCount.SkortPanel = True) And (udtStyle.LWaist <> 3) Then
                        gsCurrentNav = "Skort Panel"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
            End Select
            ' This runs for every case, so the history always gets the value gsCurrentNav holds at
            ' this point.
            gsPreviousNav = gsCurrentNav
            ' This method does not change giNavFlag, so unless the caller moves it, the next call
            ' overwrites the same slot. A bad index raises an exception after gsPreviousNav has
            ' already changed, and that exception is handled by the Catch below.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' Errors are not rethrown. gsCurrentNav may already hold the new step while
            ' giNavigation does not, and GeneralError receives this method's name for its report.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

#End Region 'Pants

End Module
