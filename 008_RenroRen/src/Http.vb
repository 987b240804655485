' Posts name/value pairs as form data to a URI with a WebClient and returns the response body
' decoded as UTF-8 text.
Imports System.Net
Imports System.Collections.Specialized
Imports System.Text

Public NotInheritable Class Http
    ''' <summary>
    ''' Private constructor prevents instances; only Post is used.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared Function Post(uri As String, pairs As NameValueCollection) As String
        Dim response As Byte() = Nothing
        Using client As New WebClient()
            response = client.UploadValues(uri, pairs)
        End Using
        Return Encoding.UTF8.GetString(response)
    End Function
End Class
