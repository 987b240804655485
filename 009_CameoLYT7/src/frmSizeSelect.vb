' Fills one list with sizes, styles or clients, chosen by the current user tool, and selects
' matching entities in the active CAD drawing. Load reads glCurrUserTool, sets the form title and
' calls one of three loaders. Each loader rebuilds lstSizes from the shared layout and quantity
' tables and leaves nothing picked. In size mode, the select button walks every drawing entity and
' selects those whose part-number extended data equals the picked list position. Done resets the
' tool to zero and disposes the form.
Imports CameoLYT7.Enumerations
Imports CameoLYT7.modFunctions
Imports CameoLYT7.modGlobals
Imports CameoLYT7.modStructures
Imports CameoLYT7.modErrorCode
Imports CADENGINECAMEOLib

Public Class frmSizeSelect
    ''' <summary>
    ''' Set true for the whole of Load and cleared in Finally, so the select handler ignores clicks
    ''' while the list is still being built.
    ''' </summary>
    Private bIsLoading As Boolean = False
    Private Nodx As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing


    Private Sub frmSizeSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Any other tool value leaves the title and list unchanged.
            Select Case glCurrUserTool
                Case enCmOptions.ctSelect
                    Me.Text = "Select by Size"
                    LoadSizeManager()
                Case enCmOptions.ctSelectByStyle
                    Me.Text = "Select by Style"
                    LoadStyleManager()
                Case enCmOptions.ctSelectByClient
                    Me.Text = "Select by Client"
                    LoadClientManager()

            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub btnSizeSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.ItemClick
        Dim bCheck As Boolean = False
        Dim bSel As Boolean = False
        Dim lId As Long = -1
        Dim lTmpId As Long = -1
        Dim lSizeIndex As Integer = -1

        Try
            If bIsLoading = True Then Exit Sub

            Select Case glCurrUserTool
                Case enCmOptions.ctSelect
                    ' The index counts only the entries LoadSizeManager added, in style-major
                    ' order. For example, if style 0 stocks sizes 1 and 3 and style 1 stocks size
                    ' 0, then index 2 is style 1's size 0.
                    lSizeIndex = lstSizes.SelectedIndex

                    bCheck = gActiveCAD.First(lId)
                    ' The loop runs while First and Next report another entity, with lId holding
                    ' the current entity's id.
                    Do While bCheck = True
                        lTmpId = gActiveCAD.GetXData(lId, enItemData.dxPartNbr)
                        If lTmpId = lSizeIndex Then
                            ' Matching entities are added to the selection, and non-matching
                            ' entities are left as they are.
                            bSel = gActiveCAD.SetSelected(lId, True)
                        End If
                        bCheck = gActiveCAD.Next(lId)
                    Loop

                    ' Redraws once after the loop so that all the new selections appear together.
                    Call gActiveCAD.RedrawTool()

                Case enCmOptions.ctSelectByStyle


                Case enCmOptions.ctSelectByClient


            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    Private Sub LoadClientManager()
        Dim iStyles As Integer = -1
        Dim iSizes As Integer = -1
        Dim iClients As Integer = -1


        lstSizes.Items.Clear()

        For iStyles = 0 To udtLayout.StyleCount - 1
            For iClients = 0 To giClientCount(iStyles, iStyles) - 1
                lstSizes.Items.Add(gsClientList(iStyles, iClients))
            Next

        Next iStyles


        lstSizes.SelectedIndex = -1

    End Sub

    Private Sub LoadStyleManager()
        Dim iStyles As Integer = -1
        Dim iSizes As Integer = -1

        lstSizes.Items.Clear()

        For iStyles = 0 To udtLayout.StyleCount - 1
            lstSizes.Items.Add(udtLayout.StylesList(iStyles))

        Next iStyles

        lstSizes.SelectedIndex = -1
    End Sub

    Private Sub LoadSizeManager()
        Dim iStyles As Integer = -1
        Dim iSizes As Integer = -1


        lstSizes.Items.Clear()

        For iStyles = 0 To udtLayout.StyleCount - 1
            For iSizes = 0 To udtSizeRange.SizeCount - 1

                ' Only pairs with a positive quantity are listed, labelled as the style name
                ' followed by " Size " and the size.
                If giSizesQty(iStyles, iSizes) > 0 Then
                    lstSizes.Items.Add(udtLayout.StylesList(iStyles) & " Size " & udtSizeRange.Sizes(iSizes))
                End If

            Next iSizes

        Next iStyles

        lstSizes.SelectedIndex = -1

    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.ItemClick
        ' Clears the current tool before the form is disposed.
        glCurrUserTool = 0
        Dispose()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

End Class
