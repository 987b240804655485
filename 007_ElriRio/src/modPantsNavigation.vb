' Keeps the pants closure and waistline option buttons in line with the current style.
' EnableLowerClosures switches the closure buttons on or off together. It then disables the
' choices that the lower style, waistline and waist fit rule out, and moves any closure that is
' now forbidden to a fallback, keeping udtStyle.LClosure, its text and the checked button in step.
' EnableWaistlines does the same for the waistline buttons and ends with ResetWaistFit, which
' derives the waist fit that the snap closure depends on.
Option Explicit On

Module modPantsNavigation

    ''' <summary>
    ''' Later steps override earlier ones, so order matters: Trouser Pleats with LWaist 3 first
    ''' disables Pull On, then the waistline step enables button 0 again.
    ''' </summary>
    Friend Sub EnableLowerClosures(ByVal bEnabled As Boolean)
        LClosureBtns(0).Enabled = bEnabled
        LClosureBtns(1).Enabled = bEnabled
        LClosureBtns(2).Enabled = bEnabled
        LClosureBtns(3).Enabled = bEnabled
        LClosureBtns(4).Enabled = bEnabled
        LClosureBtns(5).Enabled = bEnabled
        LClosureBtns(6).Enabled = bEnabled
        LClosureBtns(7).Enabled = bEnabled
        LClosureBtns(8).Enabled = bEnabled
        LClosureBtns(9).Enabled = bEnabled
        LClosureBtns(10).Enabled = bEnabled
        LClosureBtns(21).Enabled = bEnabled ' "Chg To Snp" to "Snap"
        LClosureBtns(22).Enabled = bEnabled ' "Snp To Zip" to "Zipper"

        ' Outside a style load, an unset closure (0) defaults to Back Zipper (4); during a load
        ' the stored closure is left as read.
        If gbLoadStyle = False And udtStyle.LClosure = 0 Then
            udtStyle.LClosure = 4
            udtStyleText.LClosure = "Back Zipper"
            LClosureBtns(udtStyle.LClosure).Checked = True
        End If
        Select Case udtStyleText.LStyle
            Case "Trouser Pleats"
                LClosureBtns(0).Enabled = False 'Pull On
                Select Case udtStyle.LClosure
                    Case 0
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            ' These styles cannot take the snap-to-zipper closure, so a closure already set to 22
            ' falls back to Back Zipper.
            Case "Side Placket", "Stretch Yoke", "Pegged", "Side Panel", "Leggings", "No Sideseam", "Sweat Pants", "Wrap Shorts", "Tiered", "Puzzle"
                LClosureBtns(22).Enabled = False ' "Snp To Zip" to "Zipper"
                Select Case udtStyle.LClosure
                    Case 22
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            ' Example: closure 21 on this style becomes 3, Front Zipper, so the later waist fit
            ' check finds no 21 to clear.
            Case "No Ss Boyfriend"
                LClosureBtns(22).Enabled = False ' "Snp To Zip" to "Zipper"
                LClosureBtns(5).Enabled = False '"Zipper To Buttons" to "Buttons"
                LClosureBtns(21).Enabled = False ' "Chg To Snp" to "Snap"
                Select Case udtStyle.LClosure
                    Case 5, 21, 22
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(3).Checked = True
                End Select
        End Select
        ' Waistline 3 is the only one that enables a pull-on closure; any other disables it,
        ' except for the Pull On style, and replaces closure 0 with Back Zipper.
        Select Case udtStyle.LWaist
            Case 3
                LClosureBtns(0).Enabled = True
            Case Else
                If udtStyleText.LStyle <> "Pull On" Then LClosureBtns(0).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
        End Select

        ' The snap closure needs waist fit 2; otherwise a chosen snap is cleared to No Closure
        ' (0).
        If udtStyle.WaistFit <> 2 Then
            LClosureBtns(21).Enabled = False ' "Chg To Snp" to "Snap"

            Select Case udtStyle.LClosure
                Case 21
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
            End Select
        End If
    End Sub

    Friend Sub EnableWaistlines(ByVal bEnabled As Boolean)
        WaistBtns(1).Enabled = bEnabled 'Waistband
        WaistBtns(2).Enabled = bEnabled 'Contour
        WaistBtns(3).Enabled = bEnabled 'Complete Elastic
        WaistBtns(4).Enabled = bEnabled 'Partial Elastic
        WaistBtns(5).Enabled = bEnabled 'Yoke
        WaistBtns(6).Enabled = bEnabled 'Partial Facing
        WaistBtns(7).Enabled = bEnabled 'Negligee
        WaistBtns(8).Enabled = bEnabled 'Lap
        WaistBtns(9).Enabled = bEnabled 'Ruffle
        WaistBtns(10).Enabled = bEnabled 'All Facing
        WaistBtns(11).Enabled = bEnabled 'Alt Yoke

        ' A waistline is forced only when disabling outside a style load; a snap closure together
        ' with waistline 3 is kept as it is.
        If gbLoadStyle = False And bEnabled = False Then
            Select Case udtStyleText.LStyle
                Case "Asymmetrical"
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Facing"
                    WaistBtns(udtStyle.LWaist).Checked = True
                Case Else
                    If udtStyle.LClosure = 21 And udtStyle.LWaist = 3 Then
                    Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If
            End Select
        End If
        ' Runs on every call, so the waist fit follows the waistline just set.
        Call ResetWaistFit()
    End Sub

End Module
