Imports FocusedTextBox
Imports PLUSManaged
Imports TorreVan.Form1
Imports System.Data.SqlServerCe
Imports System.Resources
Imports System.Security.Cryptography


Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True

    '----------------------------------------------------------------------
    Private iRotateDirection As Integer = -1
    Private iScaleDirection As Integer = 1
    Private iNTType As Integer = -1
    Private iSymPlaceDirection As Integer = -1

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any of them is
    ''' used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components, so this check avoids a
        ' null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when disposing is False, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
'eof
