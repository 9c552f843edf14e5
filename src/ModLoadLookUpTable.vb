Module ModLoadLookUpTable

    ''' <summary>
    ''' Rebuilds dt in place from an array whose elements are indexed as (code, description), so dt
    ''' needs at least two columns. With an empty array only the optional blank row remains.
    ''' </summary>
    Sub LoadLookUpTable(ByRef dt As DataTable, ByVal aLookUpTable As System.Array, ByVal bVoceVuota As Boolean)
    '{
    'Carica/Riconstruisce una LookUpTable

        Try
            Dim dr As DataRow
            Dim i As Integer

            'Ricostruisce il table
            dt.Clear()

            'Aggiunge la riga vuota iniziale (Solo se un Table singolo)
            If bVoceVuota Then
                ' Code 0 with an empty text is the blank entry; FindLookUpTable also returns an
                ' empty string for code 0.
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = ""
                dt.Rows.Add(dr)
            End If

            For i = 0 To aLookUpTable.Length - 1
                dr = dt.NewRow
                dr(0) = aLookUpTable(i)(0)
                dr(1) = aLookUpTable(i)(1)
                dt.Rows.Add(dr)
            Next

        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Same as LoadLookUpTable but copies three positions per element, so dt needs at least three
    ''' columns.
    ''' </summary>
    Sub LoadLookUpTable2(ByRef dt As DataTable, ByVal aLookUpTable As System.Array, ByVal bVoceVuota As Boolean)
    '{
    'Carica/Riconstruisce una LookUpTable (solo per Tabella Usl)

        Try
            Dim dr As DataRow
            Dim i As Integer

            'Ricostruisce il table
            dt.Clear()

            'Aggiunge la riga vuota iniziale (Solo se un Table singolo)
            If bVoceVuota Then
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = ""
                dr(2) = ""
                dt.Rows.Add(dr)
            End If

            For i = 0 To aLookUpTable.Length - 1
                dr = dt.NewRow
                dr(0) = aLookUpTable(i)(0)
                dr(1) = aLookUpTable(i)(1)
                dr(2) = aLookUpTable(i)(2)
                dt.Rows.Add(dr)
            Next

        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' dt is replaced by a copy, so the caller's previous table object is left untouched. The blank
    ''' row comes before the copied rows and the -1 row after them.
    ''' </summary>
    Sub CopyLookUpTable(ByVal dtOrigine As DataTable, ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)
    '{
    'Ricostruisce un copia della LookUpTable

        Try
            'Copia il table
            dt = dtOrigine.Copy

            Dim dr As DataRow

            'Aggiunge la riga vuota iniziale
            If bVoceVuota Then
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = ""
                dt.Rows.InsertAt(dr, 0)
            End If

            'Aggiunge la riga altro
            If bVoceAltro Then
                dr = dt.NewRow
                dr(0) = -1
                dr(1) = "<Altro>"
                dt.Rows.Add(dr)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Unlike CopyLookUpTable this keeps the caller's dt object and its schema and only replaces
    ''' its rows. Both tables need ID, Codice and Descrizione columns, and the extra rows come after
    ''' the copied ones.
    ''' </summary>
    Sub CopyLookUpTable2(ByVal dtOrigine As DataTable, ByRef dt As DataTable, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)
    '{
    'Ricostruisce un copia della LookUpTable (per tabella Usl)

        Try
            Dim dr, drNew As DataRow

            Dim index As Integer = 0

            dt.Rows.Clear()
            Do While index < dtOrigine.Rows.Count
                drNew = dt.NewRow
                drNew("ID") = dtOrigine.Rows(index)("ID")
                drNew("Codice") = dtOrigine.Rows(index)("Codice")
                drNew("Descrizione") = dtOrigine.Rows(index)("Descrizione")
                dt.Rows.Add(drNew)
                index = index + 1
            Loop

            'Aggiunge la riga vuota iniziale
            If bVoceVuota Then
                dr = dt.NewRow
                dr("ID") = 0
                dr("Codice") = ""
                dr("Descrizione") = ""
                dt.Rows.Add(dr)
            End If

            'Aggiunge la riga altro
            If bVoceAltro Then
                dr = dt.NewRow
                dr("ID") = -1
                dr("Codice") = ""
                dr("Descrizione") = "<Altro>"
                dt.Rows.Add(dr)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#Region " FindLookUpTable "

    Function FindLookUpTable(ByVal aLookUpTable As System.Array, ByVal iCodice As Integer) As String
    '{
    'Dato un codice cerca la descrizione associata in una LookUpTable

        Try

            If iCodice > 0 Then
                ' Lookup is by position, not by search: code n is read from element n - 1, so
                ' codes must run 1, 2, 3... in array order. Example: code 3 reads element 2. A
                ' code above the array length throws.
                FindLookUpTable = aLookUpTable(iCodice - 1)(1)
                Exit Function
            End If

            FindLookUpTable = ""

            'Se usiamo la findtable invece che la findrow, non è neccessario la
            '"riga vuota iniziale", per le key inesistenti non si trova niente

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    Function FindLookUpTable2(ByVal aLookUpTable As System.Array, ByVal sCodice As String) As String
    '{
    'Dato un codice cerca la descrizione associata in una LookUpTable

        Try
            Dim i As Integer

            FindLookUpTable2 = "" 'Valore iniziale

            For i = 0 To aLookUpTable.Length - 1
                ' The first element whose code equals sCodice wins; with no match the result stays
                ' an empty string.
                If aLookUpTable(i)(0) = sCodice Then
                    FindLookUpTable2 = aLookUpTable(i)(1)
                    Exit For
                End If
            Next

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    Function FindLookUpTableIDEsatta(ByVal aLookUpTable As System.Array, ByVal sDescrizione As String) As String
    '{
    'Dato una descrizione cerca il codice associato in una LookUpTable
    '"restituisce solo se c'è un match esatto"
    '"Versione XD"

        Try
            Dim i As Integer

            FindLookUpTableIDEsatta = "" 'Valore iniziale

            For i = 0 To aLookUpTable.Length - 1
                ' Only the search text is trimmed; a description stored with spaces never matches.
                If aLookUpTable(i)(1) = sDescrizione.Trim() Then
                    FindLookUpTableIDEsatta = aLookUpTable(i)(0)
                    Exit For
                End If
            Next

            'CERCA SOLO ESATTA

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    Function FindLookUpTableID(ByVal aLookUpTable As System.Array, ByVal sDescrizione As String) As System.Collections.ArrayList
    '{
    'Dato una descrizione cerca il codice associato in una LookUpTable
    ''restituisce tutto quello che inizia

        Try
            Dim i As Integer
            Dim alIDFound As ArrayList = New ArrayList

            For i = 0 To aLookUpTable.Length - 1

                ' The length test keeps Substring from throwing on descriptions shorter than the
                ' search text. Matching is by prefix and ignores case: "der" matches "Dermatite".
                ' A blank search text matches every element.
                If DirectCast(aLookUpTable(i)(1), String).Length >= sDescrizione.Trim.Length Then
                    If DirectCast(aLookUpTable(i)(1), String).Substring(0, sDescrizione.Trim.Length).ToLower = sDescrizione.Trim.ToLower Then
                        alIDFound.Add(aLookUpTable(i)(0))
                    End If
                End If
            Next

            FindLookUpTableID = alIDFound

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

    Function FindLookUpTableID(ByVal aLookUpTable As System.Array, ByVal aDescrizione() As String) As System.Collections.ArrayList
    '{
    'Dato più descrizioni cerca il codice associato in una LookUpTable

        Try
            Dim i As Integer, i2 As Integer
            Dim alIDFound As ArrayList = New ArrayList

            ' Results follow the order of aDescrizione, and an ID matching several prefixes is
            ' added once for each.
            For i2 = 0 To aDescrizione.Length - 1
                For i = 0 To aLookUpTable.Length - 1

                    If DirectCast(aLookUpTable(i)(1), String).Length >= aDescrizione(i2).Trim.Length Then
                        If DirectCast(aLookUpTable(i)(1), String).Substring(0, aDescrizione(i2).Trim.Length).ToLower = aDescrizione(i2).Trim.ToLower Then
                            alIDFound.Add(aLookUpTable(i)(0))
                        End If
                    End If
                Next
            Next

            FindLookUpTableID = alIDFound

        Catch ex As System.Exception
            Throw ex
        End Try

    End Function

#End Region

End Module
