''' <summary>
''' Full Screen: the style's pieces laid out in one large view, as the Save screen lays them out;
''' Done goes back to the design screen.
''' </summary>
Public Class frmFullScreen
    Private bIsLoading As Boolean = True
    Private ReturnVal As Boolean = False

    Private Sub frmFullScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name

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

            ' Explode runs only when SelectAll reports a selection, so an empty drawing skips it.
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
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub frmFullScreen_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If CADAll IsNot Nothing Then CADAll.DelayZoomAllTool(10)
    End Sub

    Private Sub btnZoomAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomAll.Click
        CADAll.ZoomAllTool()
    End Sub

    Private Sub btnZoomWin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomWin.Click
        CADAll.ZoomWindowTool()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Restores the component flag saved at load, so the design screen gets back the value it
        ' had before full screen opened.
        giComponentFlag = giTempComponentFlag
        gbFullScreenFlag = False

        ' The form is disposed before the design screen is shown again; ShowForm points the
        ' shared views back at it.
        Me.Dispose()

        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)
    End Sub

End Class
