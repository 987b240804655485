' Sends name/value pairs as a form-encoded HTTP POST to the given URI and returns the response
' body as text.
Imports System.Collections.Specialized
Imports System.Net
Imports System.Text

Public NotInheritable Class Http
    Private Sub New()
    End Sub

    Public Shared Function Post(uri As String, pairs As NameValueCollection) As String
        Dim response As Byte() = Nothing

        Using client As WebClient = New WebClient()
            response = client.UploadValues(uri, pairs)
        End Using

        ' Always decoded as UTF-8, whatever charset the server declares.
        Return Encoding.UTF8.GetString(response)
    End Function
End Class
