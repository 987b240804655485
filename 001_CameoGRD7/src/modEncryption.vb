Option Strict Off
Option Explicit On
Module modEncryption
    Friend Function EncryptString128Bit(ByVal vstrTextToBeEncrypted As String, ByVal vstrEncryptionKey As String) As String

        Dim bytValue() As Byte
        Dim bytKey() As Byte
        Dim bytEncrypted() As Byte
        Dim bytIV() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim lngLength As Integer
        Dim lngPadding As Integer

        Dim objMemoryStream As New System.IO.MemoryStream
        Dim objCryptoStream As System.Security.Cryptography.CryptoStream
        Dim objRijndael As New System.Security.Cryptography.RijndaelManaged

        '----------------------------------------
        ' A) Strip any null characters.
        '----------------------------------------
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        '----------------------------------------
        ' B) Convert the text to a byte array.
        '----------------------------------------
        bytValue = System.Text.Encoding.ASCII.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        '----------------------------------------
        ' C) The Encryption Key must be a fixed
        '    length - no more, no less.
        '    In this case, the valid lengths are:
        '     16, 24 or 32
        '----------------------------------------
        lngLength = Len(vstrEncryptionKey)
        If lngLength >= 32 Then                         ' Is it too long?
            vstrEncryptionKey = Left$(vstrEncryptionKey, 32)     ' -> Too long so truncate
        Else                                            ' -> Is it too short?
            lngLength = Len(vstrEncryptionKey)
            lngPadding = 32 - lngLength
            vstrEncryptionKey = vstrEncryptionKey & New String("X", lngPadding)
        End If
        bytKey = System.Text.Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray)

        '---------------------------------------------
        ' D) Encrypt the data.
        '---------------------------------------------
        Try
            objCryptoStream = New System.Security.Cryptography.CryptoStream(objMemoryStream, objRijndael.CreateEncryptor(bytKey, bytIV), System.Security.Cryptography.CryptoStreamMode.Write)
            objCryptoStream.Write(bytValue, 0, bytValue.Length)
            objCryptoStream.FlushFinalBlock()
            bytEncrypted = objMemoryStream.ToArray
            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch
        End Try

        '-------------------------------------------------
        ' E) Return the encrypted data as a string.
        '-------------------------------------------------
        Return Convert.ToBase64String(bytEncrypted)

    End Function

    Friend Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim bytIV() As Byte = {&H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0, &H0}
        Dim objRijndaelManaged As _
                New System.Security.Cryptography.RijndaelManaged
        Dim objMemoryStream As System.IO.MemoryStream
        Dim objCryptoStream As System.Security.Cryptography.CryptoStream
        Dim bytDecryptionKey() As Byte
        Dim lngLength As Integer
        Dim lngPadding As Integer
        Dim strReturnString As String = String.Empty

        '--------------------------------------------
        ' A) Convert base64 encrypted value to byte array.
        '--------------------------------------------
        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        '----------------------------------------
        ' B) The Decryption Key must be a fixed
        '    length - no more, no less.
        '    In this case, the valid lengths are:
        '     16, 24 or 32
        '----------------------------------------
        lngLength = Len(vstrDecryptionKey)
        If lngLength >= 32 Then                         ' Is it too long?
            vstrDecryptionKey = Left$(vstrDecryptionKey, 32)     ' -> Too long so truncate
        Else                                            ' -> Is it too short?
            lngLength = Len(vstrDecryptionKey)
            lngPadding = 32 - lngLength
            vstrDecryptionKey = vstrDecryptionKey & New String("X", lngPadding)
        End If
        ' Convert string to byte array
        bytDecryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)

        ' Allocate sufficient space in return buffer.
        ReDim bytTemp(bytDataToBeDecrypted.Length)

        objMemoryStream = New System.IO.MemoryStream(bytDataToBeDecrypted)

        '---------------------------------------------
        ' C) Decrypt the data.
        '---------------------------------------------
        Try
            objCryptoStream = New System.Security.Cryptography.CryptoStream(objMemoryStream, objRijndaelManaged.CreateDecryptor(bytDecryptionKey, bytIV), System.Security.Cryptography.CryptoStreamMode.Read)
            objCryptoStream.Read(bytTemp, 0, bytTemp.Length)
            objCryptoStream.FlushFinalBlock()

            objMemoryStream.Close()
            objCryptoStream.Close()
        Catch
        End Try

        '--------------------------------------------
        ' D) Strip any null characters.
        '--------------------------------------------
        Return StripNullCharacters(System.Text.Encoding.ASCII.GetString(bytTemp))

    End Function

    Public Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer
        Dim strReturn As String

        intPosition = 1
        strReturn = vstrStringWithNulls

        Do While intPosition > 0
            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then
                strReturn = Left$(strReturn, intPosition - 1) & Right(strReturn, Len(strReturn) - intPosition)
            End If

            If intPosition > strReturn.Length Then
                intPosition = 0
            End If

        Loop

        Return strReturn

    End Function

End Module
