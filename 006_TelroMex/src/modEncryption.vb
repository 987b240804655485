Option Strict Off
Option Explicit On

Module modEncryption

    Friend Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim bytIV() As Byte = {&H79, &HF1, &HA, &H1, &H84, &H4A, &HB, &H27, &HFF, &H5B, &H2D, &H4E, &HE, &HD3, &H16, &H3E}
        Dim RijndaelCipher As New System.Security.Cryptography.RijndaelManaged()
        Dim bytEncryptionKey() As Byte
        Dim intLength As Integer
        Dim intRemaining As Integer
        Dim ms As System.IO.MemoryStream
        Dim cs As System.Security.Cryptography.CryptoStream

        DecryptString128Bit = String.Empty

        bytDataToBeDecrypted = System.Convert.FromBase64String(vstrStringToBeDecrypted)

        intLength = Len(vstrDecryptionKey)

        '//if the length of the string is less than 32,
        '//we have to pad the string to ensure that it
        '//is 32 bytes long (32 bytes X 8 bits per byte = 256 bits)
        If intLength >= 32 Then
            vstrDecryptionKey = Strings.Left(vstrDecryptionKey, 32)
        Else
            intLength = Len(vstrDecryptionKey)
            intRemaining = 32 - intLength
            vstrDecryptionKey = vstrDecryptionKey & StrDup(intRemaining, "X")
        End If

        bytEncryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray())


        '//create a temporary byte array to hold
        '//the encrypted byte array that has been
        '//passed in. This byte array must be at
        '//exactly the same length as the encrypted
        '//array or the decryption process will fail
        ReDim bytTemp(bytDataToBeDecrypted.Length)


        ms = New System.IO.MemoryStream(bytDataToBeDecrypted)

        Try
            cs = New System.Security.Cryptography.CryptoStream(ms, RijndaelCipher.CreateDecryptor(bytEncryptionKey, bytIV), System.Security.Cryptography.CryptoStreamMode.Read)

            cs.Read(bytTemp, 0, bytTemp.Length)

            cs.FlushFinalBlock()
            ms.Close()
            cs.Close()

        Catch
            'any error would be related to invalid
            'decryption key
        End Try


        '//return the decrypted string,
        '//stripping out any CHR(0) values (i.e. Null Strings)
        Return StripNullCharacters(System.Text.Encoding.ASCII.GetString(bytTemp))

    End Function

    Public Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

        Dim intPosition As Integer
        Dim strTemp As String

        intPosition = 1
        strTemp = vstrStringWithNulls

        Do While intPosition > 0
            intPosition = InStr(intPosition, vstrStringWithNulls, Chr(0))
            If intPosition > 0 Then
                strTemp = Strings.Left(strTemp, intPosition - 1) & Strings.Right(strTemp, Len(strTemp) - intPosition)
            End If

            If intPosition > strTemp.Length() Then
                Exit Do
            End If
        Loop

        StripNullCharacters = strTemp

    End Function

End Module
