''' <summary>
''' Full Screen: the style's pieces laid out in one large view, as the Save screen lays them out;
''' Done goes back to the design screen.
''' </summary>
Public Class frmFullScreen
    Private ReturnVal As Boolean = False

    Private Sub frmFullScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name

            'Set the text size
            CADTorso.SetTextHeight(-1, udtText.TextHeight)
            CADCollar.SetTextHeight(-1, udtText.TextHeight)
            CADSleeve.SetTextHeight(-1, udtText.TextHeight)
            CADLower.SetTextHeight(-1, udtText.TextHeight)
            CADPocket.SetTextHeight(-1, udtText.TextHeight)
            CADFacing.SetTextHeight(-1, udtText.TextHeight)
            CADAll.SetTextHeight(-1, udtText.TextHeight)

            gbTorsoFile = False
            gbCollarFile = False
            gbSleeveFile = False
            gbPocketFile = False
            gbLowerFile = False
            gbFullScreenFlag = True
            ' Saved here and restored by Done, because drafting the components changes it.
            giTempComponentFlag = giComponentFlag

            LoadFullScreenArrays()

            CreatePatternFiles()

            'Open the existing base block styles
            OpenStyle()
            CADAll.SetPreviewMode(False)
            ReturnVal = CADAll.SelectAll
            If ReturnVal Then
                CADAll.ExplodeTool()
            End If
            CADAll.UnloadUnusedSymbolDefinitions()
            CADAll.PurgeErased()
            CADAll.DelayZoomAllTool(100)

        Catch ex As Exception
            Cursor = System.Windows.Forms.Cursors.Default
            frmMain.Cursor = System.Windows.Forms.Cursors.Default
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub

    Private Sub btnZoomAll_Click(sender As Object, e As EventArgs) Handles btnZoomAll.Click
        CADAll.ZoomAllTool()
    End Sub

    Private Sub btnZoomWin_Click(sender As Object, e As EventArgs) Handles btnZoomWin.Click
        CADAll.ZoomWindowTool()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Restores the component flag saved at load, so the design screen gets back the value it
        ' had before full screen opened.
        giComponentFlag = giTempComponentFlag
        gbFullScreenFlag = False
        Me.Dispose()
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)
    End Sub

End Class
