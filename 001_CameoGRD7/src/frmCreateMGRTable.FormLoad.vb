' Sets up the form on load: the skin, the control arrays, the stored body type and, once a body
' type is set, the lists that depend on it.
Option Explicit On

Partial Public Class frmCreateMGRTable
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents Label3 As System.Windows.Forms.Label

    Private Sub frmCreateMGRTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = "frmCreateMGRTable"
            ' This must run before the BodyTypeBtns lookup below, which uses the arrays it builds.
            LoadCreateMGRTableControlArrays()
            ' When BodyType is -1, no button is checked here and the flag keeps whatever value it
            ' already had.
            If udtGlobal.BodyType <> -1 Then
                BodyTypeBtns(udtGlobal.BodyType).Checked = True
                bBodyTypeClickedFlag = True
            End If

            If bBodyTypeClickedFlag = True Then
                LoadMGRRuleTablesListBox()              '08/07/2012
                LoadSizeRangesComboBox()            '9/5/2014
                LoadBaseMeasurementsComboBox()
            End If

            txtTableName.Focus()

        Catch ex As Exception

            Dim strMethodName As String
            strMethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMethodName, ex)

        Finally
            ' Runs in Finally, so bIsLoading is reset even when a step throws.
            bIsLoading = False
        End Try

    End Sub

End Class
