Option Strict Off
Option Explicit On
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Threading

Module modUtilties

    ''' <summary>
    ''' Must run before SetCurrentCulture(False), which rebuilds the culture from gsCurrCulture.
    ''' </summary>
    Friend Sub GetCurrentCulture()

        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

    ' current culture
    Friend gsCurrCulture As String = ""

    Friend Function IsConnectionAvailable() As Boolean
        ' Returns True if connection is available
        On Error Resume Next
        Return My.Computer.Network.IsAvailable
    End Function

    ''' <summary>
    ''' A bStyle outside 1 to 3 leaves the buttons as the previous call set them. The result is
    ''' whatever intMsgReturn holds once the dialog call returns.
    ''' </summary>
    Friend Function CustomBox(ByVal sInfo As String, ByVal bStyle As Integer) As Integer
        'Display a message box with specific buttons according to predefined settings
        ' v. 6.23 changed where msg box displays
        Select Case bStyle
            Case 1 ' ok only
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False

            Case 2 ' yes/no
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False

            Case 3 'yes/no/cancel
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True

        End Select

        frmDialog.lblInfo.Text = sInfo
        ' ShowDialog throws on a form that is already visible, so the dialog is hidden first.
        If frmDialog.Visible = True Then
            frmDialog.Visible = False
        End If

        ' ShowDialog blocks until the dialog closes, while Show returns at once, before any button
        ' is pressed.
        If frmMain.Visible = False Then
            frmDialog.Show()
        Else
            frmDialog.ShowDialog()
        End If
        ' wait for input from user's button click
        Return intMsgReturn

    End Function

End Module
