' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Partial Module modEncryption

	Friend Function DecryptString128Bit(ByVal vstrStringToBeDecrypted As String, ByVal vstrDecryptionKey As String) As String

		Dim bytDataToBeDecrypted() As Byte
		Dim bytTempBytes() As Byte
		Dim bytDecryptionKey() As Byte
		Dim Iv() As Byte = {121, 241, 10, 1, 132, 74, 11, 39, 255, 91, 45, 78, 14, 211, 22, 62}
		Dim objRijndaelManaged As New RijndaelManaged
		Dim objMemoryStream As MemoryStream
		Dim objCryptoStream As CryptoStream

		Dim lngLength As Integer
		Dim lngTrailer As Integer

		Dim strReturnString As String = String.Empty

		bytDataToBeDecrypted = Convert.FromBase64String(vstrStringToBeDecrypted)

		lngLength = Len(vstrDecryptionKey)
		If lngLength >= 32 Then
			vstrDecryptionKey = Left(vstrDecryptionKey, 32)
		Else
			lngLength = Len(vstrDecryptionKey)
			lngTrailer = 32 - lngLength
			vstrDecryptionKey &= StrDup(lngTrailer, "X")
		End If

		bytDecryptionKey = Encoding.ASCII.GetBytes(vstrDecryptionKey.ToCharArray)
		ReDim bytTempBytes(bytDataToBeDecrypted.Length)

		objMemoryStream = New MemoryStream(bytDataToBeDecrypted)

		Try
			objCryptoStream = New CryptoStream(objMemoryStream,
				   objRijndaelManaged.CreateDecryptor(bytDecryptionKey, Iv),
				   CryptoStreamMode.Read)

			objCryptoStream.Read(bytTempBytes, 0, bytTempBytes.Length)
			objCryptoStream.FlushFinalBlock()

			objMemoryStream.Close()
			objCryptoStream.Close()
		Catch
		End Try

		Return StripNullCharacters(System.Text.Encoding.ASCII.GetString(bytTempBytes))

	End Function

	Public Function StripNullCharacters(ByVal vstrStringWithNulls As String) As String

		Dim intPosition As Integer = 1

		Dim strStringWithOutNulls As String = vstrStringWithNulls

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
