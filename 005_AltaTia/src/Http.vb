''' <summary>
''' Posts name-value pairs as an HTTP form to a URI through WebClient and returns the response body
''' as text.
''' </summary>
Public NotInheritable Class Http

    Private Sub New()
    End Sub

    Public Shared Function Post(ByVal uri As String, ByVal pairs As Collections.Specialized.NameValueCollection) As String
        Dim responseBytes As Byte() = Nothing
        Using clnt = New System.Net.WebClient()
            responseBytes = clnt.UploadValues(uri, pairs)
        End Using
        ' Decodes as UTF-8 whatever charset the server declares.
        Return (System.Text.Encoding.UTF8.GetString(responseBytes))
    End Function


End Class
