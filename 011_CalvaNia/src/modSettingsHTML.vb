Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' The help window's style setting page, which the programs that show the help window share.
''' </summary>
Module modSettingsHTML

    ''' <summary>
    ''' Writes Contents\HTML\Settings.htm for one style setting: its name and, where the help holds
    ''' one, its picture from Help\Images\StyleSettings.
    ''' </summary>
    Friend Sub GenerateSettingsHTML(ByVal sSetting As String)
        Dim sBodyText As String = ""
        Dim sImage As String = gsSystemPath & "\Help\Images\StyleSettings\" & sSetting & ".png"

        Try
            sBodyText &= "<!doctype html>" & vbNewLine
            sBodyText &= "<html>" & vbNewLine
            sBodyText &= "<head>" & vbNewLine
            sBodyText &= "<title>" & sSetting & "</title>" & vbNewLine
            sBodyText &= "<meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & ">" & vbNewLine
            sBodyText &= "</head>" & vbNewLine
            sBodyText &= "<body>" & vbNewLine
            sBodyText &= "<h3>" & sSetting & "</h3>" & vbNewLine
            If File.Exists(sImage) Then sBodyText &= "<img src=" & Chr(34) & sImage & Chr(34) & ">" & vbNewLine
            sBodyText &= "</body>" & vbNewLine
            sBodyText &= "</html>" & vbNewLine
            File.WriteAllText(gsSystemPath & "\Contents\HTML\Settings.htm", sBodyText)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

End Module
