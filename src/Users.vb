' Handles user sign-in, the current user's identity and password changes for a program that keeps
' its staff in a Personale table reached through the OleDb connection dc. IsLogin first accepts
' two built-in name/password pairs, then looks the user up in Personale, and CheckPassword hashes
' the typed password with the stored salt and compares it with the stored hash. GetLogin fills the
' shared user variables (iUser_ID, passwords, salt, role, authorization) and wraps the user in a
' GenericPrincipal. SetPassword reads sUser_PasswordSalt and iUser_ID from those variables, so
' GetLogin must run for the user first, and dc must be assigned before any call.
#Region "Imports"

Imports ArchCartDermo.NET.ModVarGlobali
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Security.Principal

#End Region

Public Class Users

    '----------------------------------------------------
    'Variabili database
    '----------------------------------------------------

    Public dc As System.Data.OleDb.OleDbConnection

    Public Function IsLogin(ByVal sUserName As String, ByVal sPassword As String) As Boolean

        '----------------------------------------------------
        'Autorizzazione all'entrata del programma(regione 03.A)
        '----------------------------------------------------


        Dim dsMain As New DataSet()
        Dim dr() As DataRow

        ' The built-in pairs are tested before the database, so a match returns True without using
        ' dc at all.
        If sUserName = sUserNameSuperAdmin _
            And sPassword = sPasswordSuperAdmin Then

            'Utente SuperAdmin
            Return True

        ElseIf sUserName = sUserNameAdmin _
            And sPassword = sPasswordAdmin Then

            'Utente Admin
            Return True

        End If

        ' Only FileNotFoundException is caught here; End then stops the whole application, and any
        ' other exception from Fill or Select goes to the caller.
        Try

            ' The whole Personale table is loaded, and the row is then found in memory with
            ' DataTable.Select.
            Dim dataSet As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM Personale", dc)
            dataSet.Fill(dsMain)
            ' Apostrophes are doubled so the filter stays valid: O'Neil becomes Username =
            ' 'O''Neil'. With duplicate names, only the first row, dr(0), is used.
            dr = dsMain.Tables(0).Select("Username = '" & Replace(sUserName, "'", "''") & "'")
            If dr.Length > 0 Then

                ' A DBNull salt is changed to "" so that the CType to String below does not fail;
                ' the change stays in the in-memory DataSet and is never written back.
                If dr(0).Item("PasswordSalt") Is System.DBNull.Value Then
                    dr(0).Item("PasswordSalt") = ""
                End If

                If CheckPassword(sPassword, _
                                 dr(0).Item("Password").ToString(), _
                                 CType(dr(0).Item("PasswordSalt"), String)) Then
                    Return True
                Else
                    Return False
                End If


            Else
                ' An unknown user name shows a message and returns False.
                MessageBox.Show("Utente non trovato", "Attenzione",
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error)
                Return False
            End If
        Catch ex As System.IO.FileNotFoundException
            'File Not Found
            MessageBox.Show("Utente non trovato", "Attenzione",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
            End

        End Try

    End Function

    ''' <summary>
    ''' The salt is Base64-decoded, HashHelper.CreateDBPassword combines it with the password, and
    ''' the result is Base64-encoded so it can be compared with the text stored in the Password
    ''' column.
    ''' </summary>
    Private Function CheckPassword(ByVal Password As String, _
                                   ByVal StoredPassword As String, _
                                   ByVal PasswordSalt As String) As Boolean

        '----------------------------------------------------
        'Verifica le password criptate
        '----------------------------------------------------

        Dim bytes() As Byte = Convert.FromBase64String(PasswordSalt)
        Dim chash As New HashHelper
        Dim buhash() As Byte = chash.CreateDBPassword(Password, bytes)
        Dim encodedpass As String = Convert.ToBase64String(buhash)

        ' String.Compare is case-sensitive and returns 0 only when the two Base64 strings match.
        Return String.Compare(StoredPassword, encodedpass) = 0

    End Function

    Public Function GetLogin(ByVal sUserName As String) As GenericPrincipal

        '----------------------------------------------------
        'Restituisce un'istanza di una classe che implementa 
        'l'interfaccia IPrincipal, corrispondente
        'all'utente specificato(regione 03.A e B)
        '----------------------------------------------------

        Dim dsMain As New DataSet()
        Dim dr() As DataRow

        'Inserire in questo oggetto le informazioni(proprietà)
        'delle personalizzazioni dell'applicazione specifiche dell'utente

        If sUserName = sUserNameSuperAdmin Then

            ' Built-in accounts have no Personale row, so they get ID -1, their own password, the
            ' current time for both change dates, and administrator role and authorization.
            iUser_ID = -1
            sUser_Password = sPasswordSuperAdmin
            xUser_Password_UC = Now
            sUser_PasswordDispositiva = sPasswordSuperAdmin
            xUser_PasswordDispositiva_UC = Now
            sUser_PasswordSalt = ""
            iUser_Ruolo = Personale_RuoloOrganoDirettivo.Amministratore
            iUser_Autorizzazione = Autorizzazione_Azione.Amministratore

        ElseIf sUserName = sUserNameAdmin Then

            iUser_ID = -1
            sUser_Password = sPasswordAdmin
            xUser_Password_UC = Now
            sUser_PasswordDispositiva = sPasswordAdmin
            xUser_PasswordDispositiva_UC = Now
            sUser_PasswordSalt = ""
            iUser_Ruolo = Personale_RuoloOrganoDirettivo.Amministratore
            iUser_Autorizzazione = Autorizzazione_Azione.Amministratore

        Else

            Try

                Dim dataSet As New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM Personale", dc)
                dataSet.Fill(dsMain)
                dr = dsMain.Tables(0).Select("Username = '" & Replace(sUserName, "'", "''") & "'")

            Catch ex As Exception
                ' Any failure while loading the table shows the message, and End terminates the
                ' application.
                MessageBox.Show(ex.Message, "Attenzione",
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error)
                End
            End Try

            ' At least one matching row is expected; with none, dr(0) raises
            ' IndexOutOfRangeException outside the Try, and that exception reaches the caller.
            iUser_ID = CType(dr(0).Item("ID"), Integer)
            ' IIf evaluates both branches before it chooses one; DBNull becomes "", and other
            ' values are assigned as stored.
            sUser_Password = IIf(dr(0).Item("Password") Is System.DBNull.Value, _
                                 "", _
                                 dr(0).Item("Password"))
            xUser_Password_UC = dr(0).Item("Password_UC")
            sUser_PasswordDispositiva = IIf(dr(0).Item("PasswordDispositiva") Is System.DBNull.Value, _
                                 "", _
                                 dr(0).Item("PasswordDispositiva"))
            xUser_PasswordDispositiva_UC = dr(0).Item("PasswordDispositiva_UC")
            sUser_PasswordSalt = IIf(dr(0).Item("PasswordSalt") Is System.DBNull.Value, _
                                 "", _
                                 dr(0).Item("PasswordSalt"))
            iUser_Ruolo = CType(dr(0).Item("Ruolo"), Integer)
            iUser_Autorizzazione = CType(dr(0).Item("Autorizzazione"), Integer)

        End If

        Dim id As New Security.Principal.GenericIdentity(sUserName)
        ' The roles are the authorization value as numeric text plus an empty string, so an
        ' authorization of 2 makes IsInRole("2") true.
        Dim gp As New Security.Principal.GenericPrincipal(id, New String() _
                                        {CType(iUser_Autorizzazione, String), _
                                         ""})

        Return gp

    End Function

    ''' <summary>
    ''' If sTipoPassword is "Utente", the user password is changed; any other value changes the
    ''' PasswordDispositiva through the second procedure. The new hash reuses the salt loaded by
    ''' GetLogin.
    ''' </summary>
    Public Function SetPassword(ByVal sTipoPassword As String, ByVal sPassword_New As _
                                 String) As Boolean

        '----------------------------------------------------
        'Permette ad un utente di cambiare la propria 
        'password (e di effettuare il salt).(regione 03.A e B)
        '----------------------------------------------------

        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim chash As New HashHelper

        SetPassword = False

        Try
            dc.Open()

            Try

                Dim bytes() As Byte = Convert.FromBase64String(sUser_PasswordSalt)

                If sTipoPassword = "Utente" Then
                    cmd = New OleDbCommand("spPassword_Change", dc)
                Else
                    cmd = New OleDbCommand("spPassword_ChangeDispositiva", dc)
                End If

                cmd.CommandType = CommandType.StoredProcedure

                ' OleDb binds stored-procedure parameters by position, not by name, so this order
                ' (@Password, @Password_UC, @ID) must match the procedure's order.
                cmd.Parameters.Add(New System.Data.OleDb.OleDbParameter("@Password", System.Data.OleDb.OleDbType.VarWChar, 0, "@Password"))
                cmd.Parameters.Add(New OleDbParameter("@Password_UC", OleDbType.Date, 0, "@Password_UC"))
                cmd.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer, 0, "@ID"))

                cmd.Parameters(0).Value = Convert.ToBase64String(chash.CreateDBPassword(sPassword_New, bytes))
                cmd.Parameters(1).Value = Now
                cmd.Parameters(2).Value = iUser_ID

                ' True only when exactly one row is updated; zero or several affected rows leave
                ' False.
                SetPassword = (cmd.ExecuteNonQuery = 1)

            Catch ex As Exception

                ' Errors from the command show a message, and the result stays False as set at the
                ' start.
                MessageBox.Show(ex.Message)

            Finally

                dc.Close()

            End Try

        Catch ex As Exception

            ' This catches a failure of dc.Open itself, for example when the connection is already
            ' open; the result then stays False.
            MessageBox.Show(ex.Message)

        End Try

    End Function

End Class
