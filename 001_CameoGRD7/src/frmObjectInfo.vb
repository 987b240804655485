''' <summary>
''' Prototype-mode read-out of the selected entities: kind, layer and XData slots 0 to 5.
''' </summary>
Public Class frmObjectInfo

    Private Sub frmObjectInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lEHandle As Long = 0
        Dim bOK As Boolean = False
        Dim sLine As String = ""

        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' FirstSelected and NextSelected step lEHandle through the selection, returning False
            ' when none is left, so an empty selection leaves the list blank.
            bOK = gActiveCAD.FirstSelected(lEHandle)
            Do While bOK
                sLine = "Kind " & gActiveCAD.GetKind(lEHandle) & "  Layer " & gActiveCAD.GetLayer(lEHandle)
                ' One line per entity lists XData slots 0 to 5 after its kind and layer.
                For i As Integer = 0 To 5
                    sLine = sLine & "  X" & i & "=" & gActiveCAD.GetXData(lEHandle, i)
                Next
                lstInfo.Items.Add(sLine)
                bOK = gActiveCAD.NextSelected(lEHandle)
            Loop
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
