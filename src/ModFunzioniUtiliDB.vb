Option Strict Off
Option Explicit On

Imports System.Data.OleDb


Module ModFunzioniUtiliDB
    '================================================================================================================
    'Verifica se un valore è univoco
    Public Function EsisteDuplicato(ByVal dc As OleDb.OleDbConnection, _
                                           ByVal sSQL As String, _
                                           ByVal sMessaggio As String) As Boolean
        '-----------------------------------------------------------------------------
        ' ritorna TRUE se il valore è già stato utilizzato 
        ' ritorna FALSE  in tutti gli altri casi
        '-----------------------------------------------------------------------------
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSQL, dc)
        Dim dt As DataTable = New DataTable
        Try
            ' Fill opens a closed connection itself and closes it again afterwards.
            da.Fill(dt)
            ' Any returned row counts as a duplicate, and the warning is shown here, so callers
            ' need not show their own. On an exception the message is shown and the function
            ' returns True, so no duplicate is saved.
            If dt.Rows.Count > 0 Then
                MessageBox.Show(sMessaggio, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                EsisteDuplicato = True
            Else
                EsisteDuplicato = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            EsisteDuplicato = True
        Finally
            da.Dispose()
            dt.Dispose()
        End Try
    End Function
    '================================================================================================================
    Public Function CodiceUtilizzato(ByVal dc As OleDb.OleDbConnection, _
                                     ByVal sSQL As String) As Boolean
        '-----------------------------------------------------------------------------
        ' ritorna TRUE se il codice è già utilizzato 
        ' ritorna FALSE  in tutti gli altri casi
        '-----------------------------------------------------------------------------
        Dim cm As OleDb.OleDbCommand = Nothing
        Dim iOpenConnect As Integer
        Try
            iOpenConnect = dc.State
            If iOpenConnect = ConnectionState.Closed Then
                dc.Open()
            End If
            cm = New OleDb.OleDbCommand(sSQL, dc)
            ' Any nonzero scalar means the code is in use. On an exception the message is shown
            ' and the function returns True.
            CodiceUtilizzato = (cm.ExecuteScalar <> 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            CodiceUtilizzato = True
        Finally
            If cm IsNot Nothing Then
                cm.Dispose()
            End If
            ' Only a connection this function opened is closed again, so a caller's open
            ' connection stays open.
            If iOpenConnect = ConnectionState.Closed Then
                dc.Close()
            End If
        End Try
    End Function
    '================================================================================================================
End Module
