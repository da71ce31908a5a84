' Computes MD5 or SHA1 digests of strings and files and renders them as uppercase hexadecimal
' text. The string and file functions pick the algorithm from the mode argument, which defaults to
' MD5. They pass the raw digest to ByteArrayToString or ByteArrayToStringByteFormatted. Option
' Compare Text makes the = comparison in VerifyHash ignore letter case, so a lowercase hex hash
' still matches.
Option Compare Text
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class CryptoUtility
	Public Shared Function HashString(plainText As String, Optional mode As CryptoMode = CryptoMode.MD5) As String
		' ASCII encoding turns each character outside the 7-bit range into '?', so two strings
		' that differ only in such characters hash alike.
		Dim byteIn() As Byte = Encoding.ASCII.GetBytes(plainText)
		Dim byteOut() As Byte = Nothing
		' Only the MD5 and SHA1 cases assign byteOut; any other mode leaves it Nothing when it
		' reaches ByteArrayToString.
		Select Case mode
			Case CryptoMode.MD5
				Dim md5 As New MD5CryptoServiceProvider
				byteOut = md5.ComputeHash(byteIn)
			Case CryptoMode.SHA1
				Dim sha1 As New SHA1CryptoServiceProvider
				byteOut = sha1.ComputeHash(byteIn)
		End Select
		Return ByteArrayToString(byteOut)
	End Function
	Public Shared Function VerifyHash(plainText As String, plainHash As String, Optional mode As CryptoMode = CryptoMode.MD5) As Boolean
		' Hash the text
		Dim newHash As String = HashString(plainText, mode)
		' Compare Function
		Return (plainHash = newHash)
	End Function
	Public Shared Function CalculateFileHashAsString(fullFileName As String, Optional mode As CryptoMode = CryptoMode.MD5) As String
		Dim bytesHash As String = String.Empty
		' A missing file is not an error here: the function returns String.Empty instead of a
		' hash.
		If File.Exists(fullFileName) Then
			' The stream is opened read-only, and Using closes it whether ComputeHash finishes or
			' throws.
			Using objFileToHash As New IO.FileStream(fullFileName, IO.FileMode.Open, FileAccess.Read)
			Dim bytesCalculatedHash() As Byte = Nothing
			Select Case mode
				Case CryptoMode.MD5
					Dim md5 As New MD5CryptoServiceProvider
					bytesCalculatedHash = md5.ComputeHash(objFileToHash)
				Case CryptoMode.SHA1
					Dim sha1 As New SHA1CryptoServiceProvider
					bytesCalculatedHash = sha1.ComputeHash(objFileToHash)
			End Select
			bytesHash = ByteArrayToString(bytesCalculatedHash)
			End Using
		End If
		Return bytesHash
	End Function

	Public Shared Function CalculateFileHashAsStringByteFormatted(fullFileName As String, Optional mode As CryptoMode = CryptoMode.MD5) As String
		Dim bytesHash As String = String.Empty
		If File.Exists(fullFileName) Then
			Using objFileToHash As New IO.FileStream(fullFileName, IO.FileMode.Open, FileAccess.Read)
			Dim bytesCalculatedHash() As Byte = Nothing
			Select Case mode
				Case CryptoMode.MD5
					Dim md5 As New MD5CryptoServiceProvider
					bytesCalculatedHash = md5.ComputeHash(objFileToHash)
				Case CryptoMode.SHA1
					Dim sha1 As New SHA1CryptoServiceProvider
					bytesCalculatedHash = sha1.ComputeHash(objFileToHash)
			End Select
			bytesHash = ByteArrayToStringByteFormatted(bytesCalculatedHash)
			End Using
		End If
		Return bytesHash
	End Function

	Public Shared Function CalculateFileHashAsByteArray(fullFileName As String, Optional mode As CryptoMode = CryptoMode.MD5) As Byte()
		' This stays Nothing when the file is absent, so callers get Nothing rather than an empty
		' array.
		Dim bytesHash() As Byte = Nothing
		If File.Exists(fullFileName) Then
			Using objFileToHash As New IO.FileStream(fullFileName, IO.FileMode.Open, FileAccess.Read)
			Select Case mode
				Case CryptoMode.MD5
					Dim md5 As New MD5CryptoServiceProvider
					bytesHash = md5.ComputeHash(objFileToHash)
				Case CryptoMode.SHA1
					Dim sha1 As New SHA1CryptoServiceProvider
					bytesHash = sha1.ComputeHash(objFileToHash)
			End Select
			End Using
		End If
		Return bytesHash
	End Function
	Public Shared Function ByteArrayToString(ByVal arrInput() As Byte) As String
		Dim strOutput As String = ""
		Dim b As Byte
		For Each b In arrInput
			' Each byte becomes exactly two digits, so 10 gives "0A". An MD5 digest therefore
			' yields 32 characters and SHA1 yields 40; an empty array gives "".
			strOutput += b.ToString("x2").ToUpper
		Next
		Return strOutput
	End Function

	Public Shared Function ByteArrayToStringByteFormatted(ByVal arrInput() As Byte) As String
		' Builds VB array-literal text, so bytes 1 and 255 give "{&H01, &HFF}" and an empty array
		' gives "{}". The first byte is written before the loop so that only the later bytes get
		' the comma prefix.
		Dim strOutput As String = "{"
		If arrInput.Length <> 0 Then
			strOutput &= "&H" & arrInput(0).ToString("x2").ToUpper
			Dim I As Integer = 1
			Do While I <= arrInput.Length - 1
				strOutput &= ", &H" & arrInput(I).ToString("x2").ToUpper
				I += 1
			Loop
		End If
		strOutput &= "}"
		Return strOutput
	End Function
End Class
