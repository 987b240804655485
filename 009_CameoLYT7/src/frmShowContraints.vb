''' <summary>
''' Shows the current pattern constraint settings as a formatted rich-text report in a dialog. On
''' load the form applies the global skin, grows its size for one skin, and then calls
''' SetPieceConstraints to write the report from the shared udtConstraint settings and the global
''' unit choice. Each flip, rotate, scale, tilt or move entry is written as a bold label and a
''' regular-font Yes or No. When that option is allowed, indented detail lines follow it. Clicking
''' Done resets glCurrUserTool to 0 and disposes the form, and Help opens frmHelp.
''' </summary>
Public Class frmShowContraints
    Dim bReturnVal As Boolean
    Dim lKind As Long, dELength As Double
    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Dim lELayer As Long
    Dim EHandle As Long
    Dim iCount As Integer
    Dim dAngle As Double
    Dim dArcCenter As Point2d
    Dim dArcRadius As Double
    Dim dArcStartAngle As Double
    Dim dArcSpanAngle As Double
    Dim dCircleRadius As Double
    Dim sEType As String
    Dim sELayer As String
    Dim sELength As String
    Dim sEInfo1 As String
    Dim sEInfo2 As String
    Dim sEInfo3 As String
    Dim sEInfo4 As String
    Dim sEInfo5 As String
    Dim sEInfo6 As String
    Dim sP1x As String, sP1y As String
    Dim sP2x As String, sP2y As String
    Dim sP3x As String, sP3y As String
    Dim sTempString As String = ""
    Dim sSymName As String = ""
    Dim sTextString As String = ""

    Private Sub frmObjects_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' The skin is applied before the size check so that the form carries the chosen look when
        ' it first appears.
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Select Case udtGlobal.SkinName
            Case "Metropolis"

                ' Only the Metropolis skin changes the size, adding 40 to the height and 25 to the
                ' width; every other skin keeps the designer size.
                Me.Height = (Me.Height + 40)
                Me.Width = (Me.Width + 25)
            Case Else
        End Select

        txtObjectInfo.Text = ""

        ' fill constraint list
        SetPieceConstraints()

        ' set form caption to reflect context
        Me.Text = "Pattern Constraints"
    End Sub

    ''' <summary>
    ''' Builds the report by assigning SelectedText at the caret, so each piece is appended after
    ''' the previous one. Any font, colour or alignment must be set before the text it is meant to
    ''' format, because RichTextBox applies the selection formatting to the text inserted next.
    ''' </summary>
    Private Sub SetPieceConstraints()

        ' False and True cover every Boolean value, so the empty Case Else branches in this method
        ' are never reached.
        Const TRUE_VALUE As Boolean = True

        txtObjectInfo.Text = ""

        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        ' The heading is centred, and alignment is set back to Left before the spacing so that the
        ' entries below are left-aligned.
        txtObjectInfo.SelectionAlignment = HorizontalAlignment.Center
        txtObjectInfo.SelectionColor = Color.Blue
        txtObjectInfo.SelectedText = "Constraints" & vbLf
        txtObjectInfo.SelectionAlignment = HorizontalAlignment.Left
        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow copy
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        ' Each label is bold and followed by tabs, and the font is switched to regular before the
        ' value so that only the label is bold.
        txtObjectInfo.SelectedText = "Allow Copy: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowCopy
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf
            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf
            Case Else
        End Select

        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow flip
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "Allow Flip: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowFlip
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf

            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf
            Case Else
        End Select

        ' horiz
        If udtConstraint.AllowFlip Then

            ' The horizontal and vertical flip lines are written only when flipping is allowed,
            ' and a leading tab indents them under the Allow Flip line.
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Horizontal: " & vbTab

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

            Select Case udtConstraint.AllowHFlip
                Case False
                    txtObjectInfo.SelectedText = "No" & vbLf

                Case TRUE_VALUE
                    txtObjectInfo.SelectedText = "Yes" & vbLf

                Case Else
            End Select

            ' vert 
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Vertical: " & vbTab

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

            Select Case udtConstraint.AllowVFlip
                Case False
                    txtObjectInfo.SelectedText = "No" & vbLf

                Case TRUE_VALUE
                    txtObjectInfo.SelectedText = "Yes" & vbLf

                Case Else
            End Select

        End If

        ' Unlike the other sections, the flip sub-lines have no blank spacing between them and the
        ' Allow Flip line, so they sit directly beneath it.
        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow full rotate
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "Allow Rotate: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowRotate
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf

            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf

            Case Else
        End Select

        If udtConstraint.AllowRotate Then

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Angle: " & vbTab & vbTab
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

            ' RotateAngle is an index rather than degrees: 0 shows 45 deg, 1 shows 90 deg and 2
            ' shows 180 deg. Any other value writes nothing after the label and no line feed, so
            ' the following spacing comes right after "Angle:".
            Select Case udtConstraint.RotateAngle

                Case 0
                    txtObjectInfo.SelectedText = "45 deg" & vbLf

                Case 1
                    txtObjectInfo.SelectedText = "90 deg" & vbLf

                Case 2
                    txtObjectInfo.SelectedText = "180 deg" & vbLf

                Case Else
            End Select

        End If

        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow scale
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "Allow Scale: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowScale
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf

            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf

            Case Else
        End Select

        If udtConstraint.AllowScale Then

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Horizontal: " & vbTab
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)
            ' The scale values are joined to a percent sign as they stand, so a HorzScale of 100
            ' shows as "100%".
            txtObjectInfo.SelectedText = udtConstraint.HorzScale & "%" & vbLf

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Vertical: " & vbTab
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)
            txtObjectInfo.SelectedText = udtConstraint.VertScale & "%" & vbLf


        End If

        ' tilt
        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow tilt
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "Allow Tilt: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowTilt
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf

            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf

            Case Else
        End Select

        If udtConstraint.AllowTilt Then

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Max Tilt: " & vbTab
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)
            ' For example, a MaxTilt of 15 is written as "15 deg".
            txtObjectInfo.SelectedText = udtConstraint.MaxTilt & " deg" & vbLf

        End If

        ' allow move
        txtObjectInfo.SelectedText = vbCr & vbCr

        ' allow move
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
        txtObjectInfo.SelectedText = "Allow Move: " & vbTab & vbTab
        txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)

        Select Case udtConstraint.AllowMove
            Case False
                txtObjectInfo.SelectedText = "No" & vbLf

            Case TRUE_VALUE
                txtObjectInfo.SelectedText = "Yes" & vbLf

            Case Else
        End Select

        ' With iUnits 0 the text is "in" and with 1 it is "cm". Any other value leaves an empty
        ' string, so the increment is shown with only a trailing space.
        Dim sUnits As String = ""
        Select Case udtGlobal.iUnits
            Case 0
                sUnits = "in"
            Case 1
                sUnits = "cm"
        End Select


        If udtConstraint.AllowMove Then

            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Bold)
            txtObjectInfo.SelectedText = vbTab & "Move Inc: " & vbTab
            txtObjectInfo.SelectionFont = New Font("Arial", 9, FontStyle.Regular)
            ' For example, a MoveIncrement of 0.25 with iUnits 1 shows "0.25 cm".
            txtObjectInfo.SelectedText = udtConstraint.MoveIncrement & " " & sUnits & vbLf

        End If

        txtObjectInfo.SelectedText = vbCr & vbCr

        ' Moving the caret to the start after all the appends leaves the insertion point at the
        ' heading instead of at the end of the report.
        txtObjectInfo.SelectionStart = 0

    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        ' The global current-tool value is cleared before the form is disposed, so that no tool is
        ' left selected after this dialog closes.
        glCurrUserTool = 0
        Me.Dispose()

    End Sub

    Private Sub btnHelp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        ' The help form is shown without blocking, so this dialog stays usable while help is open.
        frmHelp.Show()

    End Sub

End Class
