''' <summary>
''' Provides a window where the user enters X and Y positions for guide lines, which are then drawn
''' on the active CAD drawing. Loading the window applies the shared skin, restores the saved
''' position and keeps the window on top. Applying reads the text boxes into shared values, and
''' SetMarkerGuides turns those values into lines. Every close goes through CloseDocker, which saves
''' the position, clears the current user tool and disposes the form.
''' </summary>
Public Class frmMarkerGuides
    Dim bIsLoading As Boolean = True

    Private Sub frmDocker_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CloseDocker()
    End Sub

    Private Sub frmDocker_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            gbShowDocker = True
            bIsLoading = True
            SuspendLayout()

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Select Case udtGlobal.SkinName
                Case = "Metropolis"
                    Me.Height = Me.Height + 40
                    Me.Width = Me.Width + 25
                Case Else
            End Select
            ' A negative saved coordinate places the window at 500,500, and neither branch below
            ' changes that.
            If udtGlobal.formDockerPt.X < 0 Or udtGlobal.formDockerPt.Y < 0 Then
                Dim pt As Point
                pt.X = 500
                pt.Y = 500
                Me.Location = pt
            End If
            Me.WindowState = FormWindowState.Normal
            ' A saved position of 0,0 means none was stored, so the window is centred on the
            ' screen.
            If udtGlobal.formDockerPt.X = 0 And udtGlobal.formDockerPt.Y = 0 Then
                Me.StartPosition = FormStartPosition.CenterScreen
            ElseIf udtGlobal.formDockerPt.X >= 0 And udtGlobal.formDockerPt.Y >= 0 Then
                Me.Location = udtGlobal.formDockerPt
            End If

            Me.TopMost = True
            ResumeLayout()
            bIsLoading = False
        Catch ex As Exception
            Dim sFunctName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctName, ex)
        End Try

    End Sub

    Friend Sub CloseDocker()

        gbShowDocker = False
        udtGlobal.formDockerPt = Me.Location
        Dim bSuccess = gActiveCAD.DeSelectAll
        gActiveCAD.RedrawTool ' undefine current point
        ' The active tool is remembered as the previous tool before it is cleared to 0.
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = 0
        UpdateLayoutSettings()
        gbShowDocker = False
        Me.Dispose()

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Me.Close()
    End Sub


    Private Sub btnApplyGuide_Click(sender As Object, e As EventArgs) Handles btnApplyGuide.Click
        Dim dGuide As Double
        ' Text of "0", or text that does not parse, gives 0, and SetMarkerGuides skips a guide
        ' whose value is 0.
        If txtXGuide.Text <> "0" And Double.TryParse(txtXGuide.Text, dGuide) Then
            gdXGuide = dGuide
        Else
            gdXGuide = 0
        End If
        If txtYGuide.Text <> "0" And Double.TryParse(txtYGuide.Text, dGuide) Then
            gdYGuide = dGuide
        Else
            gdYGuide = 0
        End If
        udtGlobal.GuideColor = cboWidth0.Color
        SetMarkerGuides()
        txtXGuide.Text = "0"
        txtYGuide.Text = "0"

    End Sub

    Private Sub SetMarkerGuides()

        gActiveCAD.SetColor(-1, udtGlobal.GuideColor)
        gActiveCAD.SetLayer(-1, 22)
        gActiveCAD.SetLineWidth(-1, udtGlobal.GuideWidth)
        Dim ptMoveTo As Point2d
        Dim ptGuideLine As Point2d
        ' For example, an X guide of 12.5 draws a horizontal line at Y -12.5, running from X 0 to
        ' the display length.
        If gdXGuide <> 0 Then
            ptMoveTo.X = 0
            ptMoveTo.Y = -gdXGuide
            ptGuideLine.X = udtLayout.DisplayLength
            ptGuideLine.Y = -gdXGuide
            AddGuideLineBP(ptMoveTo, ptGuideLine)
        End If
        If gdYGuide <> 0 Then
            ptMoveTo.X = gdYGuide
            ptMoveTo.Y = 0
            ptGuideLine.X = gdYGuide
            ptGuideLine.Y = -udtLayout.FWidth
            AddGuideLineBP(ptMoveTo, ptGuideLine)
        End If

        ' The layer, colour and width are reset after the guides are drawn, so later drawing does
        ' not use the guide styling.
        gActiveCAD.SetLayer(-1, 46)
        gActiveCAD.SetColor(-1, Color.Black)
        gActiveCAD.SetLineWidth(-1, 0)
        gActiveCAD.ZoomAllTool()

    End Sub

    Private Sub chbtnWidth0_CheckedChanged(sender As Object, e As EventArgs) Handles Width0.Click, Width1.Click, Width2.Click, Width3.Click, Width4.Click
        ' Each width button's Tag holds its width, and the clicked button's width is used for
        ' later guides.
        udtGlobal.GuideWidth = CType(CType(sender, DevExpress.XtraEditors.CheckButton).Tag, Integer)
    End Sub


End Class
