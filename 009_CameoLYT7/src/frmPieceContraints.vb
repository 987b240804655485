' Edits the shared udtConstraint record, which sets the flip, rotate, scale, tilt, copy, mirror
' and move options for pieces. Load copies the record into the controls while bIsLoading is set,
' and the CheckedChanged handlers then enable or clear the inputs that depend on each checkbox.
' Apply validates the inputs, writes them back, calls Settings.UpdateLayoutSettings and re-enables
' the toolbox. The mirror, move and rotate-angle handlers write to udtConstraint as soon as they
' fire, so those values change even if Apply is never pressed.
Option Explicit On

Public Class frmPieceContraints

    ''' <summary>
    ''' Set only during Load, so handlers that test it skip their side effects while controls
    ''' receive stored values.
    ''' </summary>
    Dim bIsLoading As Boolean

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmPieceContraints_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        bIsLoading = True
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Select Case udtGlobal.SkinName
        Case "Metropolis"
            ' The form grows by 40 in height and 25 in width only when the Metropolis skin is
            ' active.
            Me.Height = Me.Height + 40
            Me.Width = Me.Width + 25
        End Select

        chkAllowFlip.Checked = udtConstraint.AllowFlip
        chkAllowFlipH.Checked = udtConstraint.AllowHFlip
        chkAllowFlipV.Checked = udtConstraint.AllowVFlip
        chkAllowFlipH.Enabled = udtConstraint.AllowFlip
        chkAllowFlipV.Enabled = udtConstraint.AllowFlip

        chkAllowRotate.Checked = udtConstraint.AllowRotate
        optRotateAngle0.Enabled = udtConstraint.AllowRotate
        optRotateAngle1.Enabled = udtConstraint.AllowRotate
        optRotateAngle2.Enabled = udtConstraint.AllowRotate
        ' RotateAngle values 0, 1 and 2 select optRotateAngle0, 1 and 2. With rotation off, the
        ' angle becomes -1, which btnApply reads as "no angle chosen".
        If udtConstraint.AllowRotate = True Then
            Select Case udtConstraint.RotateAngle
            Case 0
                optRotateAngle0.Checked = True
            Case 1
                optRotateAngle1.Checked = True
            Case 2
                optRotateAngle2.Checked = True
            End Select
        Else
            udtConstraint.RotateAngle = -1
        End If

        chkAllowScale.Checked = udtConstraint.AllowScale
        txtHorzScale.Enabled = udtConstraint.AllowScale
        txtVertScale.Enabled = udtConstraint.AllowScale
        txtHorzScale.Text = udtConstraint.HorzScale.ToString
        txtVertScale.Text = udtConstraint.VertScale.ToString

        chkAllowTilt.Checked = udtConstraint.AllowTilt
        ' When tilt is off, txtMaxTilt keeps its designer text, yet Apply still requires that text
        ' to be numeric.
        If udtConstraint.AllowTilt = True Then
            txtMaxTilt.Enabled = True
            txtMaxTilt.Text = udtConstraint.MaxTilt.ToString
        End If


        chkAllowCopy.Checked = udtConstraint.AllowCopy
        chkAllowMirror.Checked = udtConstraint.AllowMirror

        ' Units 0 show "in" and 1 show "cm". Any other value leaves the label text unchanged.
        Select Case udtGlobal.iUnits
        Case 0
            lblUnits.Text = "in"
        Case 1
            lblUnits.Text = "cm"
        End Select

        chkAllowMove.Checked = udtConstraint.AllowMove
        txtMoveAmount.Text = udtConstraint.MoveIncrement.ToString
        txtMoveAmount.Enabled = udtConstraint.AllowMove

        bIsLoading = False

    End Sub

    Private Sub chkAllowFlip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowFlip.CheckedChanged

        If bIsLoading = False Then
            chkAllowFlipH.Enabled = chkAllowFlip.Checked
            chkAllowFlipV.Enabled = chkAllowFlip.Checked

            ' Clearing the master flip also unchecks both directions, so Apply stores False for
            ' them too.
            If chkAllowFlip.Checked = False Then
                chkAllowFlipH.Checked = False
                chkAllowFlipV.Checked = False
            End If
        End If

    End Sub

    Private Sub chkAllowRotate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowRotate.CheckedChanged

        If bIsLoading = False Then
            optRotateAngle0.Enabled = chkAllowRotate.Checked
            optRotateAngle1.Enabled = chkAllowRotate.Checked
            optRotateAngle2.Enabled = chkAllowRotate.Checked

            If chkAllowRotate.Checked = False Then
                ' Resetting to -1 means that re-enabling rotation requires a fresh option click
                ' before Apply will save.
                udtConstraint.RotateAngle = -1
                optRotateAngle0.Checked = False
                optRotateAngle1.Checked = False
                optRotateAngle2.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' This handler has no bIsLoading guard, so it also runs during Load. It sets the same Enabled
    ''' state that Load gives.
    ''' </summary>
    Private Sub chkAllowTilt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowTilt.CheckedChanged

        txtMaxTilt.Enabled = chkAllowTilt.Checked

    End Sub

    Private Sub chkAllowScale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowScale.CheckedChanged

        If bIsLoading = False Then
            txtHorzScale.Enabled = chkAllowScale.Checked
            txtVertScale.Enabled = chkAllowScale.Checked
        End If

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.ItemClick

        If chkAllowRotate.Checked = True Then
            ' For example, a user checks rotation but never clicks an angle option. RotateAngle
            ' stays -1, the message shows and nothing is saved.
            If udtConstraint.RotateAngle = -1 Then
                sMsg = "Please select the rotation angle."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
        End If

        ' All four boxes must be numeric, even those whose feature is unchecked.
        If Not IsNumeric(txtHorzScale.Text) OrElse Not IsNumeric(txtVertScale.Text) OrElse _
           Not IsNumeric(txtMaxTilt.Text) OrElse Not IsNumeric(txtMoveAmount.Text) Then
            sMsg = "Please enter a number in each scale, tilt and move box."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        udtConstraint.AllowFlip = chkAllowFlip.Checked
        udtConstraint.AllowHFlip = chkAllowFlipH.Checked
        udtConstraint.AllowVFlip = chkAllowFlipV.Checked

        udtConstraint.AllowRotate = chkAllowRotate.Checked

        udtConstraint.AllowScale = chkAllowScale.Checked
        ' CInt rounds to the nearest whole number, with halves going to even: "2.5" gives 2 and
        ' "3.5" gives 4. MoveIncrement keeps its fraction through CDbl.
        udtConstraint.HorzScale = CInt(txtHorzScale.Text)
        udtConstraint.VertScale = CInt(txtVertScale.Text)

        udtConstraint.AllowTilt = chkAllowTilt.Checked
        udtConstraint.MaxTilt = CInt(txtMaxTilt.Text)

        udtConstraint.AllowCopy = chkAllowCopy.Checked

        udtConstraint.AllowMove = chkAllowMove.Checked
        udtConstraint.MoveIncrement = CDbl(txtMoveAmount.Text)

        ' This is called only after every field is written, so it works on the full updated
        ' record.
        Call Settings.UpdateLayoutSettings()

        EnableToolbox(True)

    End Sub

    Private Sub optRotateAngle0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRotateAngle0.Click, optRotateAngle1.Click, optRotateAngle2.Click

        ' Handled on Click rather than CheckedChanged, so only user clicks set the angle. The
        ' clicked option's Tag gives the index.
        udtConstraint.RotateAngle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

    End Sub

    Private Sub chkAllowMirror_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowMirror.CheckedChanged

        ' Saved at once and also during Load. Apply never writes AllowMirror.
        udtConstraint.AllowMirror = chkAllowMirror.Checked


    End Sub

    Private Sub chkAllowMove_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowMove.CheckedChanged

        ' Saved without waiting for Apply, which then writes it again.
        udtConstraint.AllowMove = chkAllowMove.Checked
        txtMoveAmount.Enabled = udtConstraint.AllowMove

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Closes the form without writing pending control values. Any mirror, move or angle
        ' changes are already in udtConstraint.
        Me.Dispose()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
End Class
