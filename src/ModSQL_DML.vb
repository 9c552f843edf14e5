' These routines run OleDb commands that the caller has already built. Each one fills the
' command's parameters from a DataRow, a DataRowView, an ArrayList or its own arguments, then
' executes it. On an exception, most routines write the message and stack trace to ErrorSQL.log
' under sDriveLocale & sPathLocale and return a sentinel value (-1, False, "", 0 or Nothing). The
' three Table_ routines show a message box instead. The lock routines and spDataRowView_ReLoad
' open the connection only when it is closed and close it again afterward, so a connection the
' caller left open stays open. The second module repeats the ArrayList-to-parameter binding for an
' ODBC reader.
Imports ArchCartDermo.NET.ModFunzioniUtili
Imports ArchCartDermo.NET.ModVarGlobali

Module ModSQL_DML
    ''' <summary>
    ''' Binds every parameter of cmdSQL by its ParameterName to the drow column with the same name,
    ''' so each parameter name must match a column of drow's table. Nothing here opens a connection,
    ''' so cmdSQL's connection must already be open. The result is the new identity value when
    ''' bIDGenerato is True, 0 when it is False, and -1 on any exception, including a missing
    ''' column.
    ''' </summary>
    Public Function spInsert(ByVal dcSQL As OleDb.OleDbConnection, ByVal cmdSQL As OleDb.OleDbCommand, ByVal bIDGenerato As Boolean, ByVal drow As DataRow) As Integer
        Dim ii As Integer, cmdx As OleDb.OleDbCommand, sParameter As String
        Try
            For ii = 0 To cmdSQL.Parameters.Count - 1
                sParameter = cmdSQL.Parameters(ii).ParameterName
                cmdSQL.Parameters(ii).Value = drow(sParameter)
            Next
            cmdSQL.ExecuteNonQuery()

            If bIDGenerato = True Then
                ' @@IDENTITY reports the last identity generated in the session of the connection
                ' it runs on. dcSQL must therefore be the connection cmdSQL just used, and this
                ' query must follow the insert with no other insert in between.
                cmdx = New OleDb.OleDbCommand("SELECT @@IDENTITY", dcSQL)
                ' ExecuteScalar returns an Object, which is converted implicitly to the Integer
                ' result.
                spInsert = cmdx.ExecuteScalar
            Else
                spInsert = 0
            End If

        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            ' -1 keeps a failure apart from the 0 that means no identity was requested.
            spInsert = -1
        End Try
    End Function
    ''' <summary>
    ''' Parameters whose names start with "Original_" take their value from the column named by the
    ''' rest of the name, and all others from the column with their own name. For example,
    ''' "Original_ID" reads drow("ID") and "Nome" reads drow("Nome"). The result is the affected row
    ''' count: 0 when the WHERE clause matched nothing, -1 on an exception.
    ''' </summary>
    Public Function spUpdate(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iID As Integer, ByVal drow As DataRow) As Integer
        Dim ii As Integer = 0, sParameter As String
        Try
            Do While ii < cmdSQL.Parameters.Count
                sParameter = cmdSQL.Parameters(ii).ParameterName
                ' "Original_" is nine characters, so Left(…, 9) tests exactly that prefix and
                ' Substring(9) removes it.
                If Left(sParameter, 9) = "Original_" Then
                    cmdSQL.Parameters(sParameter).Value = drow(sParameter.Substring(9, sParameter.Length - 9))
                Else
                    cmdSQL.Parameters(sParameter).Value = drow(sParameter)
                End If
                ii += 1
            Loop
            ii = cmdSQL.ExecuteNonQuery
            Return ii
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            spUpdate = -1
        End Try
    End Function
    ''' <summary>
    ''' Only the first parameter is set, so the key must be the command's first placeholder. The
    ''' result is True even when no row was deleted, because the affected count is not checked.
    ''' False comes only from an exception.
    ''' </summary>
    Public Function spDelete(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iID As Integer) As Boolean
        Try
            cmdSQL.Parameters(0).Value = iID
            cmdSQL.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Binds the parameters in the order user id, current local time (Now), row id. The result is
    ''' True only when exactly one row is affected; zero or several rows, or an exception, give
    ''' False.
    ''' </summary>
    Public Function spLockRow(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iID As Integer, ByVal iLock_IDUsers As Integer) As Boolean
        Dim ii As Integer, cfgcnx As OleDb.OleDbConnection
        Try
            cfgcnx = cmdSQL.Connection
            ' The state on entry is kept so that the Finally blocks below close only a connection
            ' this call opened.
            ii = cfgcnx.State
            If ii = ConnectionState.Closed Then
                cfgcnx.Open()
            End If

            ' The Finally runs after the Return value is computed, so the connection is closed
            ' again before the result reaches the caller. The outer Catch handles failures before
            ' this point, such as a connection that cannot be opened.
            Try
                cmdSQL.Parameters(0).Value = iLock_IDUsers
                cmdSQL.Parameters(1).Value = Now
                cmdSQL.Parameters(2).Value = iID
                Return (cmdSQL.ExecuteNonQuery = 1)
            Catch ex As Exception
                'SCRIVE NEL LOG
                Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
                Return False
            Finally
                If ii = ConnectionState.Closed Then
                    cfgcnx.Close()
                End If
            End Try
        Catch ex As Exception
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Uses the same open-and-restore pattern as spLockRow, with the row id as the only parameter.
    ''' True means exactly one row was affected.
    ''' </summary>
    Public Function spUnLockRow(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iID As Integer) As Boolean
        Dim ii As Integer, cfgcnx As OleDb.OleDbConnection
        Try
            cfgcnx = cmdSQL.Connection
            ii = cfgcnx.State
            If ii = ConnectionState.Closed Then
                cfgcnx.Open()
            End If

            Try
                cmdSQL.Parameters(0).Value = iID
                Return (cmdSQL.ExecuteNonQuery = 1)
            Catch ex As Exception
                'SCRIVE NEL LOG
                Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
                Return False
            Finally
                If ii = ConnectionState.Closed Then
                    cfgcnx.Close()
                End If
            End Try
        Catch ex As Exception
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Binds the user id as the only parameter. The result is True only when the command reports
    ''' exactly one affected row; any other count gives False.
    ''' </summary>
    Public Function spUnLockRow_All(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iLock_IDUsers As Integer) As Boolean
        Dim ii As Integer, cfgcnx As OleDb.OleDbConnection
        Try
            cfgcnx = cmdSQL.Connection
            ii = cfgcnx.State
            If ii = ConnectionState.Closed Then
                cfgcnx.Open()
            End If

            Try
                cmdSQL.Parameters(0).Value = iLock_IDUsers
                Return (cmdSQL.ExecuteNonQuery = 1)
            Catch ex As Exception
                'SCRIVE NEL LOG
                Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
                Return False
            Finally
                If ii = ConnectionState.Closed Then
                    cfgcnx.Close()
                End If
            End Try
        Catch ex As Exception
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The scalar is converted to String inside the Try. A DBNull result therefore raises a cast
    ''' exception, which is logged and turns into "". When no row is found, ExecuteScalar gives
    ''' Nothing, which is returned as Nothing.
    ''' </summary>
    Public Function spWhoLockRow(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iID As Integer) As String
        Dim ii As Integer, cfgcnx As OleDb.OleDbConnection
        Try
            cfgcnx = cmdSQL.Connection
            ii = cfgcnx.State
            If ii = ConnectionState.Closed Then
                cfgcnx.Open()
            End If

            Try
                cmdSQL.Parameters(0).Value = iID
                Return cmdSQL.ExecuteScalar()
            Catch ex As Exception
                'SCRIVE NEL LOG
                Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
                Return ""
            Finally
                If ii = ConnectionState.Closed Then
                    cfgcnx.Close()
                End If
            End Try
        Catch ex As Exception
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Reads the reader's current record, so the caller must have called Read. The new row comes
    ''' from the DataSet's first table and is not added to it. Only reader fields whose name exists
    ''' as a column are copied; the other columns keep their defaults.
    ''' </summary>
    Public Function DataRow_Load(ByVal dr As OleDb.OleDbDataReader, ByVal ds As DataSet) As DataRow
        Dim drDR As DataRow = ds.Tables(0).NewRow
        'Carico i valori nel nuovo DataRow
        Dim i As Integer = 0
        Do While i < dr.FieldCount
            If drDR.Table.Columns.IndexOf(dr.GetName(i)) >= 0 Then drDR(dr.GetName(i)) = dr.Item(i)
            i += 1
        Loop
        Return drDR
    End Function
    ''' <summary>
    ''' For each grid column bound to a DataField, copies the value at grid row iRow into the column
    ''' of that name. There is no Try, so a DataField missing from the table raises an exception to
    ''' the caller.
    ''' </summary>
    Public Function DataRow_Load(ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal iRow As Integer, ByVal ds As DataSet) As DataRow
        Dim drDR As DataRow = ds.Tables(0).NewRow
        'Carico i valori nel nuovo DataRow
        Dim iColIndex As Integer
        For iColIndex = 0 To dgr.Columns.Count - 1
            If dgr.Columns(iColIndex).DataField <> "" Then
                drDR(dgr.Columns(iColIndex).DataField) = dgr(iRow, dgr.Columns(iColIndex).DataField)
            End If
        Next
        Return drDR
    End Function
    ''' <summary>
    ''' Unlike DataRow_Load, this does not check column names: every reader field must exist in the
    ''' view, or the assignment throws and the exception reaches the caller. BeginEdit and EndEdit
    ''' commit all the copied values as one edit.
    ''' </summary>
    Public Sub DataRowView_Load(ByVal dr As OleDb.OleDbDataReader, ByRef oDataRowView As DataRowView)
        Dim i As Integer = 0
        oDataRowView.BeginEdit()
        Do While i < dr.FieldCount
            oDataRowView.Item(dr.GetName(i)) = dr(i)
            i += 1
        Loop
        oDataRowView.EndEdit()
    End Sub
    ''' <summary>
    ''' Re-reads the record with the given ID from sTabella into oDataRowView and returns True on
    ''' success. The connection is opened outside the Try, so a failure to open it reaches the
    ''' caller instead of the log.
    ''' </summary>
    Public Function spDataRowView_ReLoad(ByVal dc As OleDb.OleDbConnection, ByVal sTabella As String, ByVal iID As Integer, ByRef oDataRowView As DataRowView) As Boolean
        Dim ii As Integer
        ii = dc.State
        If ii = ConnectionState.Closed Then
            dc.Open()
        End If

        Try
            ' Accepts only identifiers made of word characters or bracketed segments, joined by
            ' dots, such as Schema.[Some Table]. Any other text, or Nothing, returns False before
            ' the name is joined into the SQL string.
            If sTabella Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(sTabella, "^(\[[^\]]+\]|\w+)(\.(\[[^\]]+\]|\w+))*$") Then
                Return False
            End If
            Dim cmd As New OleDb.OleDbCommand("SELECT * FROM " & sTabella & " WHERE ID = ?", dc)
            ' OleDb binds ? placeholders by position, so the parameter name is only a label and
            ' the value fills the single ?.
            cmd.Parameters.Add(New OleDb.OleDbParameter("ID", OleDb.OleDbType.Integer, 0, "ID"))
            cmd.Parameters(0).Value = iID

            'ACCESSO AI DATI
            Using dr As OleDb.OleDbDataReader = cmd.ExecuteReader

                ' The result of Read is not checked. When no row has this ID, reading the fields
                ' throws, and the Catch logs the error and returns False.
                dr.Read()
                DataRowView_Load(dr, oDataRowView)
            End Using

            Return True
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        Finally
            ' Closes the connection only when it was closed on entry, which matches the
            ' conditional Open above.
            If ii = ConnectionState.Closed Then
                dc.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Runs the adapter's InsertCommand directly on oDataConnection and binds each parameter by
    ''' name from drvTemp. Errors appear in a message box and are not reported to the caller or
    ''' written to the log.
    ''' </summary>
    Public Sub Table_Insert(ByVal oDataConnection As OleDb.OleDbConnection, ByVal oDataAdapter As OleDb.OleDbDataAdapter, ByVal drvTemp As DataRowView)
        Dim ii As Integer, iState As Integer, cmd As OleDb.OleDbCommand, sNameParam As String

        Try
            iState = oDataConnection.State
            If iState = ConnectionState.Closed Then
                oDataConnection.Open()
            End If

            cmd = oDataAdapter.InsertCommand
            cmd.Connection = oDataConnection
            For ii = 0 To cmd.Parameters.Count - 1
                sNameParam = cmd.Parameters(ii).ParameterName

                cmd.Parameters(sNameParam).Value = drvTemp.Item(sNameParam)
            Next

            cmd.ExecuteNonQuery()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            If iState = ConnectionState.Closed Then
                oDataConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same Original_ mapping as spUpdate, but reads from the DataRowView.
    ''' DataRowView.Item returns the view's current or proposed value, so an Original_X parameter
    ''' receives the same value as X, not the row's original version.
    ''' </summary>
    Public Sub Table_Update(ByVal oDataConnection As OleDb.OleDbConnection, ByVal oDataAdapter As OleDb.OleDbDataAdapter, ByVal oDataRowView As DataRowView)
        Dim ii As Integer, iState As Integer, cmd As OleDb.OleDbCommand, sNameParam As String

        Try
            iState = oDataConnection.State
            If iState = ConnectionState.Closed Then
                oDataConnection.Open()
            End If
            cmd = oDataAdapter.UpdateCommand
            cmd.Connection = oDataConnection

            For ii = 0 To cmd.Parameters.Count - 1
                sNameParam = cmd.Parameters(ii).ParameterName

                If Left(cmd.Parameters(ii).ParameterName, 9) = "Original_" Then
                    cmd.Parameters(sNameParam).Value = oDataRowView.Item(sNameParam.Substring(9, sNameParam.Length - 9))
                Else
                    cmd.Parameters(sNameParam).Value = oDataRowView.Item(sNameParam)
                End If
            Next
            ' The affected count is discarded, so an update that matched no row completes
            ' silently.
            cmd.ExecuteNonQuery()

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            If iState = ConnectionState.Closed Then
                oDataConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Sets only the parameter named "Original_ID". Any other DeleteCommand parameters keep
    ''' whatever values they already hold, and a command without that name throws, which shows a
    ''' message box.
    ''' </summary>
    Public Sub Table_Delete(ByVal oDataConnection As OleDb.OleDbConnection, ByVal oDataAdapter As OleDb.OleDbDataAdapter, ByVal iIDDelete As Integer)
        Dim ii As Integer
        Try
            ii = oDataConnection.State
            If ii = ConnectionState.Closed Then
                oDataConnection.Open()
            End If
            oDataAdapter.DeleteCommand.Connection = oDataConnection
            oDataAdapter.DeleteCommand.Parameters("Original_ID").Value = iIDDelete
            oDataAdapter.DeleteCommand.ExecuteNonQuery()
            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            If ii = ConnectionState.Closed Then
                oDataConnection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Assigns aParametri by position to the command's parameters. A list longer than the parameter
    ''' collection throws, which gives False. A shorter list, or Nothing, leaves the remaining
    ''' parameters with their previous values. The result is True when at least one row is affected.
    ''' </summary>
    Public Function spUpdate_WithPrimaryKey(ByVal cmdSQL As OleDb.OleDbCommand, ByVal aParametri As ArrayList) As Boolean
        Dim ii As Integer
        Try
            If aParametri IsNot Nothing Then
                For ii = 0 To aParametri.Count - 1
                    cmdSQL.Parameters(ii).Value = aParametri(ii)
                Next
            End If

            Return Not (cmdSQL.ExecuteNonQuery = 0)
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Executes the command without binding anything. Nothing is returned both on an exception and
    ''' when the query yields no row, so callers cannot tell these two cases apart.
    ''' </summary>
    Public Function spSelect_ConfigCampo(ByVal cmdSQL As OleDb.OleDbCommand) As Object
        Try
            Return cmdSQL.ExecuteScalar()
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Binds the parameters positionally, as spUpdate_WithPrimaryKey does, and returns an open
    ''' reader that the caller must close. Nothing is returned on an exception, so the result must
    ''' be checked before use.
    ''' </summary>
    Public Function spSelect_DataReader(ByVal cmdSQL As OleDb.OleDbCommand, ByVal aParametri As ArrayList) As OleDb.OleDbDataReader
        Dim ii As Integer
        Try
            If aParametri IsNot Nothing Then
                For ii = 0 To aParametri.Count - 1
                    cmdSQL.Parameters(ii).Value = aParametri(ii)
                Next
            End If

            Return cmdSQL.ExecuteReader
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' A DBNull scalar, for example an aggregate over no rows, becomes 0. An empty result from
    ''' ExecuteScalar and an exception both return Nothing.
    ''' </summary>
    Public Function spSelect_Scalare(ByVal cmdSQL As OleDb.OleDbCommand, ByVal aParametri As ArrayList) As Object
        Dim ii As Integer
        Try
            If aParametri IsNot Nothing Then
                For ii = 0 To aParametri.Count - 1
                    cmdSQL.Parameters(ii).Value = aParametri(ii)
                Next
            End If

            Dim iResult As Object = cmdSQL.ExecuteScalar

            If iResult Is DBNull.Value Then
                Return 0
            Else
                Return iResult
            End If
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Binds the number first and the record id second. The scalar is converted to Integer, so a
    ''' command that returns no result set gives Nothing, which converts to 0. 0 is also the result
    ''' after a logged exception.
    ''' </summary>
    Public Function spUpdate_Cartella_Numero(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iIDCartella As Integer, ByVal sCartella_Numero As String) As Integer
        Try
            cmdSQL.Parameters(0).Value = sCartella_Numero
            cmdSQL.Parameters(1).Value = iIDCartella

            Return cmdSQL.ExecuteScalar
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' The same id fills all five placeholders. OleDb placeholders are positional, so the value
    ''' must be supplied once for each ? that uses it. A zero count gives False, as does an
    ''' exception.
    ''' </summary>
    Public Function spSelect_PersonaleUtilizzato1(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iIDPersonale As Integer) As Boolean
        Try
            cmdSQL.Parameters(0).Value = iIDPersonale
            cmdSQL.Parameters(1).Value = iIDPersonale
            cmdSQL.Parameters(2).Value = iIDPersonale
            cmdSQL.Parameters(3).Value = iIDPersonale
            cmdSQL.Parameters(4).Value = iIDPersonale

            Return (cmdSQL.ExecuteScalar <> 0)
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' True when the query's scalar is nonzero for this id, and False for zero or an exception.
    ''' </summary>
    Public Function spSelect_PersonaleUtilizzato2(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iIDPersonale As Integer) As Boolean
        Try
            cmdSQL.Parameters(0).Value = iIDPersonale

            Return (cmdSQL.ExecuteScalar <> 0)
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Binds the parameters in the order activity id, then staff id. True when the scalar is
    ''' nonzero.
    ''' </summary>
    Public Function spSelect_PersonaleEsiste(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iIDIntervento As Integer, ByVal iIDPersonale As Integer) As Boolean
        Try
            cmdSQL.Parameters(0).Value = iIDIntervento
            cmdSQL.Parameters(1).Value = iIDPersonale

            Return (cmdSQL.ExecuteScalar <> 0)
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Binds the user name first and the staff id second. True when the scalar is nonzero, and
    ''' False on zero or an exception.
    ''' </summary>
    Public Function spSelect_PersonaleUserName(ByVal cmdSQL As OleDb.OleDbCommand, ByVal sUserName As String, ByVal iIDPersonale As Integer) As Boolean
        Try
            cmdSQL.Parameters(0).Value = sUserName
            cmdSQL.Parameters(1).Value = iIDPersonale

            Return (cmdSQL.ExecuteScalar <> 0)
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The six values must match the command's placeholders in this exact order: structure,
    ''' building, the two Int16 roles, then the start and end dates. The scalar is converted to
    ''' Integer, and 0 is returned on an exception as well as when the query itself yields 0.
    ''' </summary>
    Public Function spSelect_LocaleEdificio_Personale(ByVal cmdSQL As OleDb.OleDbCommand, ByVal iIDStruttura As Integer, _
                                                      ByVal iIDEdificio As Integer, ByVal iRuolo2n1 As Int16, _
                                                      ByVal iRuolo2n As Int16, ByVal dValido_Dal As Date, _
                                                      ByVal dValido_Al As Date) As Integer
        Try
            cmdSQL.Parameters(0).Value = iIDStruttura
            cmdSQL.Parameters(1).Value = iIDEdificio
            cmdSQL.Parameters(2).Value = iRuolo2n1
            cmdSQL.Parameters(3).Value = iRuolo2n
            cmdSQL.Parameters(4).Value = dValido_Dal
            cmdSQL.Parameters(5).Value = dValido_Al

            Return cmdSQL.ExecuteScalar
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return 0
        End Try
    End Function
End Module

Module ModSQL_DML_DBF
    ''' <summary>
    ''' Works like spSelect_DataReader but for an ODBC command. Parameters are bound by position
    ''' from aParametri, the caller must close the returned reader, and Nothing is returned after a
    ''' logged exception.
    ''' </summary>
    Public Function spSelectDBF_DataReader(ByVal cmdSQL As Microsoft.Data.Odbc.OdbcCommand, ByVal aParametri As ArrayList) As Microsoft.Data.Odbc.OdbcDataReader
        Dim ii As Integer
        Try
            If aParametri IsNot Nothing Then
                For ii = 0 To aParametri.Count - 1
                    cmdSQL.Parameters(ii).Value = aParametri(ii)
                Next
            End If

            Return cmdSQL.ExecuteReader
        Catch ex As Exception
            'SCRIVE NEL LOG
            Log_Update(sDriveLocale & sPathLocale & "\Log\ErrorSQL.log", ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try
    End Function
End Module
