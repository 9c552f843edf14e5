Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Security.Cryptography


Public Class HashHelper
       '1 - Retrieve their current account information from the database including the Salt and PasswordHash values.
       '2 - Create and use the CreateDBPassword method with the user’s current password and Salt value as arguments to generate a Hash value. 
       '3 - Call the CompareByteArray to determine if the new Hash value generated in step 2 matches the current password for the account.

       Private Const SaltLength As Integer = 4
	
	Public Function CreateSaltValue() As Byte()

		Dim RandomBytes(SaltLength - 1) As Byte
		Dim rng As New RNGCryptoServiceProvider

		'Fill the array with a random value.
		rng.GetBytes(RandomBytes)
		Return RandomBytes

	End Function
	
	Public Function CreateDBPassword(ByVal password As String, ByVal SaltValue() As Byte) As Byte()

		Dim rawSalted() As Byte
		Dim unSaltedPassword() As Byte

		unSaltedPassword = CreatePasswordHash(password)
		rawSalted = CreateSaltedPassword(SaltValue, unSaltedPassword)

		Return rawSalted

	End Function
	
	Private Function CreatePasswordHash(ByVal password As String) As Byte()
		
		Dim sh1 As New SHA1Managed

		Return sh1.ComputeHash(Encoding.UTF8.GetBytes(password))
		
	End Function
	
	Private Function CreateSaltedPassword(ByVal SaltValue() As Byte, ByVal UnSaltedPassword() As Byte) As Byte()

		Dim rawSalted(UnSaltedPassword.Length + SaltValue.Length - 1) As Byte
		UnSaltedPassword.CopyTo(rawSalted, 0)
		SaltValue.CopyTo(rawSalted, UnSaltedPassword.Length)

		Dim hasBytes() As Byte
		Dim sh1 As New SHA1Managed
		hasBytes = sh1.ComputeHash(rawSalted)

		Dim dbPwd(hasBytes.Length + SaltValue.Length - 1) As Byte
		hasBytes.CopyTo(dbPwd, 0)
		SaltValue.CopyTo(dbPwd, hasBytes.Length)

		Return dbPwd

	End Function
	
	Public Function ComarePasswords(ByVal storedPassword() As Byte, ByVal suppliedPassword As String) As Boolean

		'create an array that will hold the user's salt value
		Dim userSalt(SaltLength - 1) As Byte
		Dim passwordLength As Integer = storedPassword.Length
		Dim Counter As Integer = 0

		'need to load the stored salt into an array so that we can use it
		'to password compare.
		For counter = 0 To SaltLength - 1
			userSalt(counter) = storedPassword((passwordLength - SaltLength) + counter)
		Next

		'encode the user's supplied password
		Dim unSaltedSupplied() As Byte
		unSaltedSupplied = CreatePasswordHash(suppliedPassword)
		Dim saltedSuppliedPassword() As Byte
		saltedSuppliedPassword = CreateSaltedPassword(userSalt, unSaltedSupplied)

		'compare the two values and return the results
		Return CompareByteArray(storedPassword, saltedSuppliedPassword)

	End Function
	
	Private Function CompareByteArray(ByVal arrayA() As Byte, ByVal arrayB() As Byte) As Boolean

		If arrayA.Length <> arrayB.Length Then
			Return False
		Else
			Dim counter As Integer
			For counter = 0 To arrayA.Length - 1
				If Not arrayA(counter).Equals(arrayB(counter)) Then
					Return False
				End If
			Next
			Return True
		End If

	End Function
End Class
