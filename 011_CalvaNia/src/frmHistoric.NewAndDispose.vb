Partial Public Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

    'Requise par le Concepteur Windows Form

    Dim bIsLoading As Boolean = True

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim sImageName As String = ""
    Dim sImagePath As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release components only on an explicit Dispose, never from the finalizer; components may
        ' be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs either way so the base form frees its resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
