' Downloads a version text from the update link, writes it to version.txt under gsSystemPath, then
' reads that file back and compares it with the running application's version. Both versions are
' reduced to their first four digits once dots are removed, and the result is True only when the
' downloaded number is larger. Any exception ends in the catch block, so the function then returns
' False.
Imports System
Imports System.IO
Imports System.Net
Imports System.Windows.Forms

Module modVersion

    ''' <summary>
    ''' sMsg is first the text searched for in the exception, then the notice shown to the user.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Friend Function CheckForUpdate() As Boolean
        Dim sUpdateLink As String = GetUpdateLink()
        Dim iVersion As Integer = 0
        Dim sFile As String = gsSystemPath + "/version.txt"
        Try 'Put all in try/catch block to handle timeouts
            Dim httpRequest As HttpWebRequest = WebRequest.Create(sUpdateLink.ToString())
            Using httpResponse As HttpWebResponse = httpRequest.GetResponse()
                Using responseStream As Stream = httpResponse.GetResponseStream()
                    Dim size As Integer = 100000
                    ' New Byte(size) has upper bound size, so the buffer holds 100001 bytes. A longer
                    ' response is cut off there.
                    Dim readArr As Byte() = New Byte(size) {}
                    Dim totalSize As Integer = readArr.Length
                    Dim totalRead As Integer = 0
                    ' Read can return fewer bytes than requested, so the offset advances and the
                    ' remaining room shrinks until the stream ends or the buffer is full.
                    Do While totalSize > 0
                        Dim read As Integer = responseStream.Read(readArr, totalRead, totalSize)
                        If read = 0 Then
                            Exit Do
                        End If
                        totalRead += read
                        totalSize -= read
                    Loop

                    Using saveFS As New FileStream(sFile, FileMode.Create, FileAccess.Write)
                        saveFS.Write(readArr, 0, totalRead)
                        responseStream.Close()
                        saveFS.Close()
                    End Using
                End Using
            End Using

            Dim intVersion As Integer
            Using sr As New StreamReader(sFile)
                intVersion = CInt(sr.ReadToEnd.Replace(".", "").Substring(0, 4))
                sr.Close()
            End Using

            iVersion = CInt(Application.ProductVersion.Replace(".", "").Substring(0, 4))

            If intVersion > iVersion Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' A DNS failure shows a one-button notice. Other errors are logged without a dialog.
            sMsg = "The remote name could not be resolved"
            If InstrCount(ex.ToString, sMsg) > 0 Then
                sMsg = "This program requires an active internet connection. An active internet connection could not be found."
                iResponse = CustomBox(sMsg, 1)
            Else
                Dim sErrMessage As String = Reflection.MethodBase.GetCurrentMethod.Name
                GeneralErrorNoDialog(sErrMessage, ex)
            End If

        End Try
    End Function


End Module
