Imports System.IO
Imports System.Security.Cryptography
Module modEncryption

    Friend Function EncryptString128Bit(vstrTextToBeEncrypted As String, vstrEncryptionKey As String) As String
        '--------------------------------------------------------------------------------
        'PURPOSE:       To encrypt passed text using the RijndaelManaged Class.
        'RETURNS:       Encrypted text.
        'NOTES:         Requires Imports System.Security and Imports System.Security.Cryptography
        '---------------------------------------------------------------------------------
        Dim bytValue() As Byte
        Dim bytKey() As Byte
        Dim bytEncoded() As Byte = Nothing
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim intLength As Integer
        Dim intRemaining As Integer
        Dim objMemoryStream As New MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim objRijndaelManaged As RijndaelManaged

        'Remove any CHR(0) null characters from the string.
        vstrTextToBeEncrypted = StripNullCharacters(vstrTextToBeEncrypted)

        'Set up the text in a byte array.
        bytValue = System.Text.Encoding.ASCII.GetBytes(vstrTextToBeEncrypted.ToCharArray)

        'Get the length of the key.
        intLength = Len(vstrEncryptionKey)

        'If the length is less than 32 characters, we need to pad with additional "X" characters.
        If intLength >= 32 Then
            vstrEncryptionKey = Left(vstrEncryptionKey, 32)
        Else
            intLength = Len(vstrEncryptionKey)
            intRemaining = 32 - intLength
            vstrEncryptionKey = vstrEncryptionKey & StrDup(intRemaining, "X")
        End If

        'Set up the encryption key
        bytKey = System.Text.Encoding.ASCII.GetBytes(vstrEncryptionKey.ToCharArray)

        'Create Rijndael Encryption Object.
        objRijndaelManaged = New RijndaelManaged

        Try
            'Create the encoder, write the data, and flush it.
            objCryptoStream = New CryptoStream(objMemoryStream,
                                                objRijndaelManaged.CreateEncryptor(bytKey, bytIV),
                                               CryptoStreamMode.Write)

            objCryptoStream.Write(bytValue, 0, bytValue.Length)
            objCryptoStream.FlushFinalBlock()

            'All the data should now be in the MemoryStream, so get it in array.
            bytEncoded = objMemoryStream.ToArray

            'A CryptoStream can't be reused, so close.
            objMemoryStream.Close()
            objCryptoStream.Close()

        Catch
            ' Probably invalid length of key
        End Try

        'Return the text as a string.
        Return Convert.ToBase64String(bytEncoded)

    End Function
    Friend Function DecryptString128Bit(vstrStringToBeDecrypted As String, vstrDecryptionKey As String) As String
        '--------------------------------------------------------------------------------
        'PURPOSE:       To decrypt passed text using the RijndaelManaged Class.
        'RETURNS:       Decrypted text.
        'NOTES:         Requires Imports System.Security and Imports System.Security.Cryptography
        '---------------------------------------------------------------------------------
        Dim bytDataToBeDecrypted() As Byte
        Dim bytTemp() As Byte
        Dim bytIV() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
        Dim objRijndaelManaged As New RijndaelManaged
        Dim objMemoryStream As MemoryStream
        Dim objCryptoStream As CryptoStream
        Dim bytDecryptionKey() As Byte
        Dim intLength As Int32
        Dim intRemaining As Int32
        Dim strReturnString As String = String.Empty

        'Convert the encrypted text string to a byte array.
        bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

        'Get the length of the key
        intLength = Len(vstrDecryptionKey)

        'If the length is less than 32 characters, we need to pad with additional "X" characters.
        If intLength >= 32 Then
            vstrDecryptionKey = Left(vstrDecryptionKey, 32)
        Else
            intLength = Len(vstrDecryptionKey)
            intRemaining = 32 - intLength
            vstrDecryptionKey = vstrDecryptionKey & StrDup(intRemaining, "X")
        End If

        'Set up the encryption key.
        bytDecryptionKey = System.Text.Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)

        'Create a temporary byte array to hold decrypted data.
        'This is always larger than needed, but never longer than decrypted length.
        ReDim bytTemp(bytDataToBeDecrypted.Length)

        'Create a new MemoryStream using the passed array of encrypted data.
        objMemoryStream = New MemoryStream(bytDataToBeDecrypted)

        Try

            'Create a CryptoStream using the MemoryStream and the passed key and initialization vector (IV)
            objCryptoStream = New CryptoStream(objMemoryStream,
                                               objRijndaelManaged.CreateDecryptor(bytDecryptionKey, bytIV),
                                               CryptoStreamMode.Read)

            'Read the data out of the CryptoStream.
            objCryptoStream.Read(bytTemp, 0, bytTemp.Length)

            'Finish the final block of the CryptoStream.
            objCryptoStream.FlushFinalBlock()

            'Close the memory stream.
            objMemoryStream.Close()

            'Close the CryptoStream
            objCryptoStream.Close()

        Catch
            ' Probably invalid length of key
        End Try

        'Convert the decrypted byte array to string.
        Return StripNullCharacters(System.Text.Encoding.ASCII.GetString(bytTemp))

    End Function
    Public Function StripNullCharacters(vstrStringWithNulls As String) As String
        '--------------------------------------------------------------------------------
        'PURPOSE:       To remove all null characters from a passed string.  The
        '               RijndaelManaged encryption function sometimes creates strings
        '               that include these nulls.
        'RETURNS:       Decrypted text.
        'NOTES:         None
        '---------------------------------------------------------------------------------
        Dim intPosition As Integer
        Dim strStringWithOutNulls As String

        intPosition = 1
        strStringWithOutNulls = vstrStringWithNulls

        Do While intPosition > 0
            intPosition = InStr(intPosition, vstrStringWithNulls, vbNullChar)

            If intPosition > 0 Then
                strStringWithOutNulls = Left(strStringWithOutNulls, intPosition - 1) & Right(strStringWithOutNulls, Len(strStringWithOutNulls) - intPosition)
            End If

            If intPosition > strStringWithOutNulls.Length Then
                Exit Do
            End If
        Loop

        Return strStringWithOutNulls

    End Function

End Module
