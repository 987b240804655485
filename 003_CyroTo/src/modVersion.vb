Imports System.IO

Module modVersion

    ''' <summary>
    ''' Strips the dots from version.txt, keeps the first four characters and compares them as an
    ''' integer. For example "1.042" becomes 1042, which is greater than 1041 and gives True, while
    ''' "1.041" gives False.
    ''' </summary>
    Friend Function CheckForCameo6Update() As Boolean

        '=================================================================================
        ' PURPOSE:  This routine is called from SettingsUpgradeWizard.BtnUpgrade_Click
        '   This routine opens the version.txt file and gets the string with the version.
        '   It parses the string as an integer data types and compares it to the current 
        '   Cameo6 version (1.041).  If the integer is greater that its Cameo6 Update
        '   or Patch. Therefore See if a Cameo6 database is an Update or Patch? 
        ' input: none
        ' output: boolean for Update or Patch (Version greater than 1.041)
        '================================================================================

        Dim iCameo6Version As Integer = 0

        CheckForCameo6Update = False

        Try

            'StreamReader used to read the version file.
            Dim line As Integer
            Using sr As StreamReader = New StreamReader(gsCameoPrevPath & "/version.txt")

                ' Reads the Version through the stream reader.
                line = sr.ReadToEnd.Replace(".", "").Substring(0, 4)

                ' The version is read as an integer after stripping out the dots
                ' and taking the first four characters of the string.

                ' Close the StreamReader. your read line is cached into a variable and available at any point. 
                sr.Close()
            End Using

            ' This is the current Cameo6 version.
            iCameo6Version = 1041

            If line > iCameo6Version Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' A missing file, text shorter than four characters after the dots are stripped, or
            ' non-digit text all end here, and the function returns False.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(MethodName, ex)
        End Try
    End Function

End Module
