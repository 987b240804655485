Imports System.ComponentModel
Imports CADEngineCameoNET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports PLUSManaged

Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ' Raised by the screen's Load and by LoadAccessoriesControls while they write the lists.
    Friend bIsLoading As Boolean = True

    Dim sImagePath As String = ""
    Dim sImageName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are freed only on an explicit Dispose, not from the finalizer, and
        ' only if any were created.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Base cleanup runs in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
