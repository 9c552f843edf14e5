' Checks a typed password: the text and the Base64-decoded sUser_PasswordSalt go through
' CreateDBPassword, and the Base64 of the result is compared with sPassword to set OK or Cancel.
Imports System.Security.Cryptography
Imports System.Data.Odbc
Imports System.Data.OleDb

Public Class FrmPassword

    ''' <summary>
    ''' Expected value in Base64 to compare against; it must be set before the user clicks OK.
    ''' </summary>
    Public sPassword As String

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim objHashing As HashHelper
        Dim pwdSalt() As Byte
        Dim sPasswordDisp As String

        objHashing = New HashHelper
        pwdSalt = Convert.FromBase64String(sUser_PasswordSalt)    'get password salt
        sPasswordDisp = Convert.ToBase64String(objHashing.CreateDBPassword(Me.editPassword.Text, pwdSalt))

        If sPassword = sPasswordDisp Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub
End Class
