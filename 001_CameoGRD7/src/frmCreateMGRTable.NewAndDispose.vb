' Partial form class with default field values: the constructor builds the designer controls, and
' Dispose releases the designer's component container before base cleanup.
Partial Public Class frmCreateMGRTable
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.

    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bBodyTypeClickedFlag As Boolean = False
    Private iUnitsFlag As Integer = 0
    Private bTableLoadedFlag As Boolean = False
    Private sNodeText As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit dispose, and only if the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
