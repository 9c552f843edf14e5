' Builds OleDbCommand objects tied to a given connection: copies or rebinds of a data adapter's
' insert, update and delete commands, commands that take, release and inspect a per-row lock, and
' a few fixed single-purpose queries. Each function only constructs the command; the caller fills
' in parameter values and executes it. OleDb binds parameters by position, so the order of each
' Add must match the order of the placeholders in the command text. The lock commands depend on a
' Lock_IDUsers column in which a value of 0 or less marks a row as free.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc

Module ModSQL_DDL

#Region " SQL "

#Region " SP SELECT AGGIUNGIBILI "

    ''' <summary>
    ''' daSQL.InsertCommand must be set. The new command gets the same text and new parameters that
    ''' copy only name, type, size and source column. Values are not copied, and the adapter's own
    ''' command is left unchanged.
    ''' </summary>
    Function SQLDef_spInsert(ByVal dcSQL As OleDbConnection, ByVal daSQL As OleDbDataAdapter) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        '----------------------------------------------------
        'DEFINIZIONE DI UNO STORED PROCEDURE AL MOMENTO DI UNA INSERT
        'INSERT TEXT
        '----------------------------------------------------
        Dim sInsert As String = daSQL.InsertCommand.CommandText

        Dim cmdInsert As OleDbCommand = New OleDbCommand(sInsert, dcSQL)

        Dim i As Integer
        Dim p As OleDbParameter

        ' Parameters are copied in their original order, which keeps them aligned with the
        ' positional placeholders in the copied text.
        For i = 0 To daSQL.InsertCommand.Parameters.Count - 1
            p = daSQL.InsertCommand.Parameters(i)
            cmdInsert.Parameters.Add(New OleDbParameter(p.ParameterName, p.OleDbType, p.Size, p.SourceColumn))
        Next

        Return cmdInsert

    End Function

    Function SQLDef_spUpdate(ByVal dcSQL As OleDbConnection, ByVal daSQL As OleDbDataAdapter) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim cmdUpdate As OleDbCommand = daSQL.UpdateCommand
        ' Unlike the insert version, this returns the adapter's own command object, so changing
        ' its connection also changes what daSQL uses.
        cmdUpdate.Connection = dcSQL

        Return cmdUpdate

    End Function

    Function SQLDef_spDelete(ByVal dcSQL As OleDbConnection, ByVal daSQL As OleDbDataAdapter) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim cmdDelete As OleDbCommand = daSQL.DeleteCommand
        ' As with the update command, the adapter's own DeleteCommand is rebound to dcSQL and
        ' returned.
        cmdDelete.Connection = dcSQL

        Return cmdDelete

    End Function

#End Region

#Region " SP ALTRI "

    Function SQLDef_spLockRow(ByVal dcSQL As OleDbConnection, ByVal sTabella As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sLockRow As String = "UPDATE " + sTabella + " SET Lock_IDUsers = [@Lock_IDUsers], Lock_DateTime = [@Lock_DateTime] WHERE (((Lock_IDUsers)<=0) AND ((ID)=[@ID]));"

        ' The WHERE clause only matches a free row (Lock_IDUsers of 0 or less). If the row is
        ' already held, executing this affects zero rows and the existing holder is kept.
        Dim cmdLockRow As OleDbCommand = New OleDbCommand(sLockRow, dcSQL)
        ' These three parameters are added in the same order as the placeholders in the text:
        ' user, timestamp, row ID.
        cmdLockRow.Parameters.Add(New OleDbParameter("@Lock_IDUsers", OleDbType.Integer, 0, "@Lock_IDUsers"))
        cmdLockRow.Parameters.Add(New OleDbParameter("@Lock_DateTime", OleDbType.Date, 0, "@Lock_DateTime"))
        cmdLockRow.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer, 0, "@ID"))

        Return cmdLockRow

    End Function

    Function SQLDef_spUnLockRow(ByVal dcSQL As OleDbConnection, ByVal sTabella As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sUnLockRow As String = "UPDATE " + sTabella + " SET Lock_IDUsers = 0, Lock_DateTime = Null WHERE (((ID)=[@ID]));"

        ' Releases the lock on one row whatever its current holder, setting the user to 0 and the
        ' timestamp to Null.
        Dim cmdUnLockRow As OleDbCommand = New OleDbCommand(sUnLockRow, dcSQL)
        cmdUnLockRow.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer, 0, "@ID"))

        Return cmdUnLockRow

    End Function

    Function SQLDef_spUnLockRow_All(ByVal dcSQL As OleDbConnection, ByVal sTabella As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sUnLockRow_All As String = "UPDATE " + sTabella + " SET Lock_IDUsers = 0, Lock_DateTime = Null WHERE (((Lock_IDUsers)=[@Lock_IDUsers]));"

        ' Releases every row in the table held by the given user ID in a single statement.
        Dim cmdUnLockRow_All As OleDbCommand = New OleDbCommand(sUnLockRow_All, dcSQL)
        cmdUnLockRow_All.Parameters.Add(New OleDbParameter("@Lock_IDUsers", OleDbType.Integer, 0, "@Lock_IDUsers"))

        Return cmdUnLockRow_All

    End Function

    Function SQLDef_spWhoLockRow(ByVal dcSQL As OleDbConnection, ByVal sTabella As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sWhoLockRow As String = "SELECT Personale.Nominativo FROM " + sTabella + " INNER JOIN Personale ON " + sTabella + ".Lock_IDUsers = Personale.ID WHERE " + sTabella + ".ID = [@ID];"

        ' The inner join returns the holder's Nominativo only when Lock_IDUsers matches a
        ' Personale ID. An unlocked row (0) gives no result row.
        Dim cmdWhoLockRow As OleDbCommand = New OleDbCommand(sWhoLockRow, dcSQL)
        cmdWhoLockRow.Parameters.Add(New OleDbParameter("@ID", OleDbType.Integer, 0, "@ID"))

        Return cmdWhoLockRow

    End Function

#End Region


    Function SQLDef_spSelect_ConfigCampo(ByVal dcSQL As OleDbConnection, ByVal sCampoValore As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sTmp As String = "SELECT Valore FROM Config WHERE Campo = ?"

        Dim cmdTmp As OleDbCommand = New OleDbCommand(sTmp, dcSQL)
        ' The value is bound right away. A Nothing input becomes an empty string, so the parameter
        ' is never null.
        cmdTmp.Parameters.AddWithValue("Campo", If(sCampoValore, ""))

        Return cmdTmp

    End Function

    Function SQLDef_spUpdate_Cartella_Numero(ByVal dcSQL As OleDbConnection) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sTmp As String = "UPDATE Paziente_Cartella SET Cartella_Numero = ? WHERE ID = ?"

        Dim cmdTmp As OleDbCommand = New OleDbCommand(sTmp, dcSQL)
        ' The new number comes first and the row ID second, matching the two ? placeholders.
        cmdTmp.Parameters.Add(New OleDbParameter("Cartella_Numero", OleDbType.VarWChar, 0, "Cartella_Numero"))
        cmdTmp.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

        Return cmdTmp

    End Function

    Function SQLDef_spUpdate_Richiesta_ImpostaData(ByVal dcSQL As OleDbConnection, ByVal sData As String) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sTmp As String = "UPDATE Paziente_Richiesta SET " + sData + " = ? WHERE ID = ?"

        ' sData is placed into the text as the column name. The date value to store goes through
        ' the first parameter and the target row ID through the second.
        Dim cmdTmp As OleDbCommand = New OleDbCommand(sTmp, dcSQL)
        cmdTmp.Parameters.Add(New OleDbParameter("Valore", OleDbType.Date, 0, "Valore"))
        cmdTmp.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

        Return cmdTmp

    End Function

    Function SQLDef_spSelect_PersonaleUserName(ByVal dcSQL As OleDbConnection) As OleDbCommand
    '{
    'Definisce lo Stored Procedure

        Dim sTmp As String = "SELECT ID FROM Personale WHERE UserName = ? AND ID <> ?"

        ' Any row returned is another Personale record with the same UserName. The record whose ID
        ' is passed is excluded from the match.
        Dim cmdTmp As OleDbCommand = New OleDbCommand(sTmp, dcSQL)
        cmdTmp.Parameters.Add(New OleDbParameter("UserName", OleDbType.VarWChar, 0, "UserName"))
        cmdTmp.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

        Return cmdTmp

    End Function

#End Region

End Module
