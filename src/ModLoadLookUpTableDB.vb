' Fills lookup DataTables from an OleDb query and searches them by key or by description prefix.
' LoadLTDB first adds the optional blank and "other" entries through AggiungiVoceLT, then appends
' the query rows, so those entries come before the fetched data. FindDataTable and FindDataTable2
' sort a new DataView and look up one key. FindDataTableID turns one or more description prefixes
' into a LIKE filter expression and passes it to FiltraDataTable.
Imports System.Data.OleDb
Imports System.Data.Odbc

Module ModLoadLookUpTableDB

    Sub LoadLTDB(ByRef dc As OleDbConnection, ByRef dt As DataTable, ByVal sSQL As String, ByRef bVoceVuota As Boolean, ByRef bVoceAltro As Boolean)
    '{
    'Carica/Riconstruisce una LookUpTable da db

        Try
            'Aggiunge il voice Vuoto e altro
            AggiungiVoceLT(dt, bVoceVuota, bVoceAltro)

            ' If dc is closed, the adapter opens it for the fill and closes it again afterwards.
            Dim da As New OleDbDataAdapter(sSQL, dc)

            ' Fill appends after the extra entries. With both flags set, the ID 0 row is at index
            ' 0, the ID -1 row at index 1, and the query rows follow.
            da.Fill(dt)

        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' dt must already have ID and Descrizione columns whenever either flag is True, otherwise the
    ''' column assignments throw.
    ''' </summary>
    Sub AggiungiVoceLT(ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)
    '{
    'Aggiunge le voci Vuota e Altro

        Dim dr As DataRow


        'Aggiunge la riga vuota iniziale (Solo se un Table singolo)
        If bVoceVuota Then
            ' The blank entry uses ID 0 so that an empty choice still carries a numeric key.
            dr = dt.NewRow
            dr("ID") = 0
            dr("Descrizione") = ""
            dt.Rows.Add(dr)
        End If

        ' The "other" entry gets ID -1 and is added after the blank entry when both are requested.
        If bVoceAltro Then
            dr = dt.NewRow
            dr("ID") = -1
            dr("Descrizione") = "->Altro..."
            dt.Rows.Add(dr)
        End If


    End Sub

#Region " Find LookUp Generica "

    ''' <summary>
    ''' sOrder names the column that xCodice is matched against. For example, sOrder "ID" and
    ''' xCodice 5 returns the Descrizione of the row whose ID is 5, or "" when no row matches.
    ''' </summary>
    Function FindDataTable(ByVal dtDataTable As DataTable, ByVal sOrder As String, ByVal xCodice As Object) As String

        Try
            Dim dv As DataView

            Dim iLoc As Integer

            dv = New DataView(dtDataTable)
            dv.Sort = sOrder
            iLoc = dv.Find(xCodice)

            If iLoc <> -1 Then
                FindDataTable = dv.Item(iLoc)("Descrizione")

                dv.Dispose()

            Else
                FindDataTable = ""
            End If

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Returns the whole matching row view instead of only its description. It yields Nothing when
    ''' the key is missing, and also on any error, which is shown in a message box rather than
    ''' passed on.
    ''' </summary>
    Function FindDataTable2(ByVal dtDataTable As DataTable, ByVal sOrder As String, ByVal xCodice As Object) As DataRowView

        Try
            Dim dv As DataView

            Dim iLoc As Integer

            dv = New DataView(dtDataTable)
            dv.Sort = sOrder
            iLoc = dv.Find(xCodice)

            If iLoc <> -1 Then
                FindDataTable2 = dv.Item(iLoc)

            Else
                FindDataTable2 = Nothing
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
            FindDataTable2 = Nothing
        End Try

    End Function

#End Region

#Region " LookUp per Array ID "

    Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal sFormatoDescrizione As String, ByVal sDescrizione As String) As DataView

        Try
            ' Builds a prefix filter such as Descrizione LIKE 'l''ab%' from the input l'ab. Single
            ' quotes are doubled so they stay inside the literal.
            FindDataTableID = FiltraDataTable(dtDataTable, sFormatoDescrizione + " LIKE '" + sDescrizione.Replace("'", "''") + "%'", "")

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Joins one LIKE prefix term per description with OR. For example, {"ab","cd"} gives
    ''' Descrizione LIKE 'ab%' OR Descrizione LIKE 'cd%'. An empty array gives an empty filter
    ''' string.
    ''' </summary>
    Function FindDataTableID(ByVal dtDataTable As DataTable, ByVal sFormatoDescrizione As String, ByVal aDescrizione() As String) As DataView

        Try
            Dim i As Integer
            Dim sw As New System.Text.StringBuilder

            For i = 0 To aDescrizione.Length - 1
                If i > 0 Then sw.Append(" OR ")
                sw.Append(sFormatoDescrizione + " LIKE '")
                sw.Append(aDescrizione(i).Replace("'", "''"))
                sw.Append("%'")
            Next
            FindDataTableID = FiltraDataTable(dtDataTable, sw.ToString(), "")

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

#End Region

End Module
