' Declares the editor form's shared working fields, builds its controls on construction, and
' releases its designer components when it is disposed.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports System.Drawing.Printing

Partial Friend Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts True and, like the cleared command-line flag, begins set rather than cleared.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim CmdLine As String = ""
    Dim TotalDist As Double = 0.0
    Dim bCmdLineCleared As Boolean = True
    Dim bDirectDistanceEntry As Boolean = False
    Dim sKey As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
