' Builds an ODBC command that selects every column of a named table over a given
' Microsoft.Data.Odbc connection.
Imports System.Data.OleDb
Imports Microsoft.Data.Odbc

Module ModSQL_DDL_DBF

#Region " SQL DBF "

    Function SQLDef_spSelectDBF(ByVal dcSQL As OdbcConnection, ByVal sTabella As String) As OdbcCommand
    '{
    'Definisce lo Stored Procedure

        Dim sTmp As String = "SELECT * FROM " + sTabella

        Dim cmdTmp As OdbcCommand = New OdbcCommand(sTmp, dcSQL)

        Return cmdTmp

    End Function

#End Region

End Module
