' Shared helpers: a network check, a modal message box on frmDialog whose clicked button comes
' back through intMsgReturn, and a probe that stores the decimal separator and culture name in the
' two module fields.
Imports System.Globalization
Imports System.Text.RegularExpressions

Module modUtilties

    Friend gbCommaSep As Boolean = False

    Friend gsCurrCulture As String = ""

    Friend Function IsConnectionAvailable() As Boolean
        ' If the network query throws, execution skips the Return and the function ends with its
        ' default value, False.
        On Error Resume Next
        Return My.Computer.Network.IsAvailable()
    End Function

    Friend Function CustomBox(sInfo As String, bStyle As Integer) As Integer
        ' Styles 1 to 3 show one, two or three buttons; any other value leaves button visibility
        ' unchanged.
        Select Case bStyle
            Case 1
                frmDialog.btn0.Visible = True
                frmDialog.btn1.Visible = False
                frmDialog.btn2.Visible = False
                frmDialog.btn3.Visible = False
            Case 2
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = False
            Case 3
                frmDialog.btn0.Visible = False
                frmDialog.btn1.Visible = True
                frmDialog.btn2.Visible = True
                frmDialog.btn3.Visible = True
        End Select
        frmDialog.lblInfo.Text = sInfo

        If frmDialog.Visible = True Then
            frmDialog.Visible = False
        End If
        ' ShowDialog blocks until a button closes the dialog, so intMsgReturn holds that button's
        ' answer whether or not the main screen shows.
        If frmMain.Visible = False Then
            frmDialog.ShowDialog()
        Else
            frmDialog.ShowDialog()
        End If

        ' The dialog's button handler stores the clicked button's Tag here before closing.
        Return intMsgReturn

    End Function

    Friend Sub GetCurrentCulture()

        ' Only a comma separator changes gbCommaSep, setting it True; any other separator leaves
        ' it as it was.
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            gbCommaSep = True
        End If

        gsCurrCulture = System.Globalization.CultureInfo.CurrentCulture.Name

    End Sub

End Module
