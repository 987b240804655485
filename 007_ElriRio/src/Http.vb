' Sends name-value pairs as a URL-encoded form POST and returns the reply body as text.
Imports System.Net
Imports System.Text
Imports System.Collections.Specialized

Public NotInheritable Class Http
    Private Sub New()
        'Can't Create NotInheritable Class
    End Sub

    Public Shared Function Post(uri As String, pairs As NameValueCollection) As String
        Dim response As Byte() = Nothing
        Using client As WebClient = New WebClient()
            response = client.UploadValues(uri, pairs)
        End Using
        ' Decodes as UTF-8 whatever charset the response headers declare.
        Return Encoding.UTF8.GetString(response)
    End Function
End Class
