Imports System.Data.SqlServerCe
Imports DevExpress.XtraNavBar

''' <summary>
''' Catalog: the library styles for the chart's age group (infant, toddler or child) in the nav bar,
''' with the sketch views and photos of the style picked.
''' </summary>
Public Class frmCatalog

    Private Sub frmCatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        LoadCatalogArrays()
        LoadOpenStylesNavBar()
    End Sub

    ''' <summary>
    ''' Opens the style picked: its garment screen with that garment's defaults, then the style's
    ''' option picked there as a click on it picks it, while gbLoadStyle keeps the library name.
    ''' </summary>
    Private Sub navbarGarments_LinkClicked(sender As Object, e As NavBarLinkEventArgs) Handles navbarGarments.LinkClicked
        Dim sStyleName As String = CStr(e.Link.Item.Tag)
        Dim dtData As New DataTable, drData As DataRow
        Dim iStyle As Integer = 0

        Try
            Dim LibDataAdapter As New SqlCeDataAdapter("SELECT * FROM StyleOptions WHERE StyleName = @StyleName", New SqlCeConnection(gsLibStylesData))
            LibDataAdapter.SelectCommand.Parameters.AddWithValue("@StyleName", sStyleName)
            LibDataAdapter.Fill(dtData)
            If dtData.Rows.Count = 0 Then Exit Sub
            drData = dtData.Rows(0)

            ' The garment screen opens in place of the catalog and drafts its defaults.
            giGarmentType = drData.Item("GarmentType")
            gbOpenStyle = False
            gsPrevFormLoadedFlag = "frmCatalog"
            ChangeGarmentType()

            ' Skirts and pants keep their style in LStyle, the other garments in UStyle.
            If giGarmentType = 6 Or giGarmentType = 8 Then
                iStyle = drData.Item("LStyle")
                udtStyle.LStyle = iStyle
                If StyleBtns(iStyle) IsNot Nothing Then udtStyleText.LStyle = StyleBtns(iStyle).Text
            Else
                iStyle = drData.Item("UStyle")
                udtStyle.UStyle = iStyle
                If StyleBtns(iStyle) IsNot Nothing Then udtStyleText.UStyle = StyleBtns(iStyle).Text
            End If
            If StyleBtns(iStyle) IsNot Nothing Then StyleBtns(iStyle).Checked = True
            udtStyle.StyleName = sStyleName
            If Not IsDBNull(drData.Item("Description")) Then udtStyle.Description = drData.Item("Description")
            If Not IsDBNull(drData.Item("Notes")) Then udtStyle.Notes = drData.Item("Notes")

            gbLoadStyle = True
            Select Case giGarmentType
                Case 12
                    SetSwimwearStyleOptions("Style")
                Case 13
                    SetInfantStyleOptions("Style")
                Case 14
                    SetToddlerStyleOptions("Style")
                Case Else
                    SetStyleOptions("Style")
            End Select
            gbLoadStyle = False
            ResetStyleName(False)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            gbLoadStyle = False
            dtData.Dispose()
        End Try
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbOpenStyle = False
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

End Class
