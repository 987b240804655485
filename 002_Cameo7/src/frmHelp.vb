Imports System.IO
Imports DevExpress.XtraBars

''' <summary>
''' Help screen: the pattern design help index (tvIndex) with the page of the chosen topic.
''' </summary>
Public Class frmHelp
    Dim sHelpItem As String = ""
    Dim bIsLoading As Boolean = False

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            bIsLoading = True
            gbShowHelp = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            Call LoadHelpControlArrays()
            Call SetPDSIndexTree()

            tabAll.SelectedTabPage = tabHelpIndex

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub frmHelp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        gbShowHelp = False
    End Sub

    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles tbDone.ItemClick

        udtGlobal.formHelpWidth = Me.Width
        udtGlobal.formHelpHeight = Me.Height
        udtGlobal.formHelpPt.X = Me.Location.X
        udtGlobal.formHelpPt.Y = Me.Location.Y
        udtGlobal.formHelpX = Me.Location.X
        udtGlobal.formHelpY = Me.Location.Y

        Call UpdateConfigSettings()

        gbShowHelp = False
        gsHelpFlag = ""
        Dispose()

    End Sub

    Private Sub tvIndex_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvIndex.AfterSelect

        Try
            If Not bIsLoading Then
                sHelpItem = tvIndex.SelectedNode.Text.ToString
                Call GenerateIndexHelpHTML(sHelpItem)
                If File.Exists(gsHelpHTML) Then
                    webIndex.Navigate(gsHelpHTML)
                End If
            End If
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles tbPrint.ItemClick

        Try
            If File.Exists(gsHelpHTML) Then
                Call LoadHelpControlArrays()
                RTFLoadDocument(gsHelpHTML)
                SetRTFPageStyle()
                RTFAddPaginationFooter(sHelpItem, False)
                PrintRTFDocument(True)
            End If
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Class
