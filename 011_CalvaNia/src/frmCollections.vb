''' <summary>
''' Collections catalogue: collections.htm (GenerateCollectionsHTML) in a browser whose pictures
''' call window.external.getstylename; the pick opens the historic screen on that collection.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)>
Public Class frmCollections

    Private Sub frmCollections_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            GenerateCollectionsHTML()
            webCollections.ObjectForScripting = Me
            webCollections.Navigate(gsCollectionsHTML)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            frmMain.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Called from the page: a collection picture passes its name and garment type, a style picture
    ''' its style name, garment type and collection.
    ''' </summary>
    Public Sub getstylename(ByVal sName As String, ByVal sGarmentType As String, Optional ByVal sCollection As String = "")
        If sCollection = "" Then
            gsCollection = sName
        Else
            gsCollection = sCollection
            udtStyleText.UStyle = sName
        End If
        giGarmentType = CInt(sGarmentType)
        Me.Dispose()
        gsPrevFormLoadedFlag = "frmCollections"
        ChangeGarmentType()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

End Class
