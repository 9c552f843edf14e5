Imports System.Text
Imports System.Data.OleDb
Imports C1.Win.C1TrueDBGrid
Imports Dart.PowerTCP.Mail
Imports System.IO


''' <summary>
''' Database helpers here open the connection only when it is closed, and close it only in that
''' case. Most of them catch errors, show them in a message box and return "" or False instead of
''' throwing.
''' </summary>
Module ModFunzioniUtili

    '-------------------------------------------------------------------------------------------------------
    ' Function    : InizialeMaiuscola
    ' DESCRIPTION : Rende maiuscola la prima iniziale della variabile passata
    ' Parameters  : sValore = variabile
    ' Returns     : Sting = SVALORE con la prima iniziale maiuscola
    '-------------------------------------------------------------------------------------------------------
    Public Function InizialeMaiuscola(ByVal sValore As String) As String
        ' Requires at least one character, since an empty string makes Substring throw. The rest
        ' is lowered, e.g. "rOMA" gives "Roma".
        Return sValore.Substring(0, 1).ToUpper & sValore.Substring(1, sValore.Length - 1).ToLower
    End Function


    '-------------------------------------------------------------------------------------------------------
    ' Sub         : Log_Update
    ' DESCRIPTION : Crea il file di log degli errori e aggiunge le righe
    ' Parameters  : sFileLog = nome file di log
    '               sErrorMEssage = messaggio da aggiungere al log
    ' Returns     : 
    '-------------------------------------------------------------------------------------------------------
    Public Sub Log_Update(ByVal sFileLog As String, ByVal sErrorMessage As String)
        Dim m_logfile As StreamWriter
        Dim oRiga As String
        ' True appends, creating the file if missing. Each entry is the timestamp line, the
        ' message line and WriteLine's own break, so entries are separated by a blank line.
        m_logfile = New StreamWriter(sFileLog, True)
        oRiga = Now.ToString & vbCrLf
        oRiga = oRiga & sErrorMessage & vbCrLf
        m_logfile.WriteLine(oRiga)
        m_logfile.Close()
    End Sub

    '-------------------------------------------------------------------------------------------------------
    ' Function    : Autorizzazione_BIT
    ' DESCRIPTION : Converte in BIT tutte le Check spuntate all'interno di un controllo GroupBox
    '               Ogni Check deve avere nel Tag il valore decimale (1,2,4,8,16), dove il Tag va impostato
    '               a possibili combinazioni
    ' Parameters  : grbAutorizzazione = controllo GroupBox
    ' Returns     : int = valore binario del GroupBox espresso in decimale
    '-------------------------------------------------------------------------------------------------------
    Public Function Autorizzazione_BIT(ByVal grbAutorizzazione As GroupBox) As Integer

        Dim i As Integer
        ' Tags are added, not OR-ed, so each must hold a distinct power of two. With tags 1, 4 and
        ' 16 checked the result is 21, and with none checked it is 0.
        Dim iAutorizzazione As Integer = 0

        ' Ciclo per tutti i controlli del GroupBox
        For i = 0 To grbAutorizzazione.Controls.Count - 1

            ' Verifico se e` un controllo CheckBox
            If grbAutorizzazione.Controls(i).GetType.FullName = "System.Windows.Forms.CheckBox" Then

                ' Verifico se e` selezionato
                If CType(grbAutorizzazione.Controls(i), CheckBox).Checked Then
                    ' Aggiungo il valore di Tag della Check all'autorizzazione
                    iAutorizzazione = iAutorizzazione + CType(grbAutorizzazione.Controls(i), CheckBox).Tag
                End If

            End If
        Next

        ' Restituisco autorizzazione
        Return iAutorizzazione

    End Function


    '-------------------------------------------------------------------------------------------------------
    ' Sub         : CaricaC1DataGridDaArray
    ' DESCRIPTION : Carica un C1DataGrid da un array
    ' Parameters  : sColonna = nome della colonna in cui caricare le decodifiche
    '               aArray = array di dati
    '               dgr = C1DataGrid
    ' Returns     : 
    '-------------------------------------------------------------------------------------------------------
    Public Sub CaricaC1DataGridDaArray(ByVal sColonna As String, ByVal aArray As System.Array, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)

        Dim i As Integer
        Dim vi As New C1.Win.C1TrueDBGrid.ValueItem

        ' carico la griglia
        For i = 0 To aArray.Length - 1
            With dgr.Columns.Item(sColonna).ValueItems.Values
                vi = New C1.Win.C1TrueDBGrid.ValueItem
                ' Each element must be indexable, with (0) as the stored value and (1) as the
                ' displayed text. Existing value items are not cleared, so repeated calls add
                ' duplicates.
                vi.Value = aArray(i)(0)
                vi.DisplayValue = aArray(i)(1)
                .Add(vi)
            End With
        Next
        ' Translate makes the grid show DisplayValue in place of the stored value.
        dgr.Columns.Item(sColonna).ValueItems.Translate = True

    End Sub

    '-------------------------------------------------------------------------------------------------------
    ' Sub         : CaricaC1DataGridDaDataTable
    ' DESCRIPTION : Carica un C1DataGrid da un DataTable
    ' Parameters  : sColonna = nome della colonna in cui caricare le decodifiche
    '               dtDataTable = DataTable con le colonne ID e Descrizione
    '               dgr = C1DataGrid
    ' Returns     : 
    '-------------------------------------------------------------------------------------------------------
    Public Sub CaricaC1DataGridDaDataTable(ByVal sColonna As String, ByVal dtDataTable As DataTable, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)

        Dim i As Integer
        Dim vi As New C1.Win.C1TrueDBGrid.ValueItem

        ' Azzero
        i = 0

        ' Controllo se c'e` almeno una riga
        If dtDataTable.Rows.Count > 0 Then

            ' Cancello la precedente imopstazione
            CType(dgr.Columns.Item(sColonna).ValueItems.Values, System.Collections.CollectionBase).Clear()

        End If

        ' carico la griglia
        While i < dtDataTable.Rows.Count

            With dgr.Columns.Item(sColonna).ValueItems.Values

                vi = New C1.Win.C1TrueDBGrid.ValueItem
                ' Requires columns named ID and Descrizione.
                vi.Value = dtDataTable.Rows(i)("ID")
                vi.DisplayValue = dtDataTable.Rows(i)("Descrizione")
                .Add(vi)
            End With

            i += 1

        End While

        dgr.Columns.Item(sColonna).ValueItems.Translate = True

    End Sub

#Region "Stampe"

    '-------------------------------------------------------------------------------------------------------
    ' Sub         : StampaElenco
    ' DESCRIPTION : Stampa l'elenco dei dati visulaizzati in un Datagrid
    ' Parameters  : dgr = C1DataGrid
    '				   sIntestazione = intestazione della stampa
    ' Returns     : 
    '-------------------------------------------------------------------------------------------------------
    Public Sub StampaElenco(ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal sIntestazione As String)

        Dim FontTitolo As System.Drawing.Font
        Dim f As FrmSelezionaColonne
        Dim i As Integer

        ' Apro la form per scegliere le colonne da stampare
        f = New FrmSelezionaColonne
        f.dgr = dgr
        f.ShowDialog()
        Try
            ' Nothing is hidden or printed unless the dialog closes with OK.
            If f.DialogResult = DialogResult.OK Then
                ' Nascondo le colonne non selezionate
                i = 0
                While i < f.lvSelezionaColonna.Items.Count
                    If Not f.lvSelezionaColonna.Items(i).Checked Then
                        ' The list item text is used as the display column name, so it must match a
                        ' column of split 0.
                        dgr.Splits(0).DisplayColumns(f.lvSelezionaColonna.Items(i).Text).Visible = False
                    End If
                    i = i + 1
                End While
                ' ID is hidden regardless of the selection. The loop at the end makes only the listed
                ' columns visible again.
                dgr.Splits(0).DisplayColumns("ID").Visible = False

                With dgr.PrintInfo

                    ' Imposto il font dell'intestazione
                    FontTitolo = New Font(.PageHeaderStyle.Font.Name, .PageHeaderStyle.Font.Size, System.Drawing.FontStyle.Italic)
                    .PageHeaderStyle.Font = FontTitolo

                    ' Assegno intestazione della stampa
                    .PageHeader = sIntestazione
                    .RepeatColumnHeaders = True

                    ' \p is replaced by the page number, while the timestamp is fixed when this line
                    ' runs.
                    .PageFooter = Now & " - Pagina: \p"
                    .UseGridColors = True

                    .PrintPreview()

                End With

                ' Smarco le colonne nascoste
                i = 0
                While i < f.lvSelezionaColonna.Items.Count
                    ' Every listed column is made visible, including any that were hidden before
                    ' printing.
                    dgr.Splits(0).DisplayColumns(f.lvSelezionaColonna.Items(i).Text).Visible = True
                    i = i + 1
                End While

            End If
        Finally
            f.Dispose()
        End Try

    End Sub

#End Region

#Region "Filtro DataTable"

    '-------------------------------------------------------------------------------------------------------
    ' Function    : FiltraDataTable
    ' DESCRIPTION : Filtra un dataTable
    ' Parameters  : dt = dataTable
    '               sRowFilter = filtro da Applicare
    '               sSort = ORDER by
    ' Returns     : Dataview = risultato dell'applicazione del filtro
    '-------------------------------------------------------------------------------------------------------
    Public Function FiltraDataTable(ByVal dt As DataTable, ByVal sRowFilter As String, ByVal sSort As String) As DataView

        ' The view reads the table live, so later changes to dt show in it. An empty sRowFilter or
        ' sSort leaves rows unfiltered or unsorted, and an invalid expression throws here.
        Dim dtv As New DataView()
        dtv.Table = dt
        dtv.RowFilter = sRowFilter
        dtv.Sort = sSort
        Return dtv

    End Function

#End Region

#Region "ErrorProvider"

    '-------------------------------------------------------------------------------------------------------
    ' Function    : SetError
    ' DESCRIPTION : Imposta un errore sul controllo errore
    ' Parameters  : oErrorProvider = errorProvider da impostare
    '               xControl = controllo su cui eseguire il controllo
    '               xValore = valore assunto dal controllo
    '               xValoreConfronto = valore con cui confrontare
    '               sMessaggio = messaggio di errore da impostare
    '               bFormValidoPrec = stato di FormValido prima dell'esecuzione della funzione
    ' Returns     : bool = true se il formul valido, false altrimenti
    '-------------------------------------------------------------------------------------------------------
    Public Function SetError(ByVal oErrorProvider As System.Windows.Forms.ErrorProvider, ByVal xControl As Object, ByVal xValore As Object, ByVal xValoreConfronto As Object, ByVal sMessaggio As String, ByVal lFormValidoPrec As Boolean) As Boolean

        ' The = on Object values is a late-bound comparison. Equality means invalid: the error is
        ' set and False is returned. Otherwise the previous state passes through, so a chain of
        ' calls stays False once any check fails. The provider's error for xControl is never
        ' cleared here.
        If xValore = xValoreConfronto Then
            oErrorProvider.SetError(xControl, sMessaggio)
            Return False
        Else
            Return lFormValidoPrec
        End If

    End Function

#End Region

    '-------------------------------------------------------------------------------------------------------
    ' Function    : FiltraDataGrid
    ' DESCRIPTION : Restituisce la where per filtrare la griglia
    ' Parameters  : dgr = Datagrid
    ' Returns     : string
    '-------------------------------------------------------------------------------------------------------
    Public Function FiltraDataGrid(ByVal dgr As C1TrueDBGrid) As String

        ' Builds one filter expression from every column whose FilterText is not empty, joining
        ' columns with AND, and returns "" when no column is filtered. Strings use the * wildcard
        ' and dates use #MM/dd/yyyy#, as in DataColumn expressions.
        Dim s As New StringBuilder()
        Dim aID As New ArrayList()
        Dim sTipoDato As String
        Dim aTemp() As String
        Dim dc As C1DataColumn
        Dim dv As New DataView()
        Dim i As Integer
        Dim iInizio As Integer
        Dim iTermini As Integer

        ' Ciclo tutte le colonne per vedere se qualcuna va filtrata
        For Each dc In dgr.Columns

            If dc.FilterText.Length > 0 Then

                ' Ho impostato un filtro
                Select Case dc.Caption
                    Case "Cognome", "Nome", "Sesso", "Comune di nascita", "Indirizzo", "C.A.P.", "Città", "Prov.", "Telefono1", "Telefono2", "Telefono3", "Fax", "Cellulare1", "EMail"
                        sTipoDato = "String"
                    Case "Cartella", "Ricovero", "Diagnosi", "Bolla Numero", "Richiedente", "Consegnata"
                        sTipoDato = "String"
                    Case "Spedita", "Delega"
                        sTipoDato = "Boolean"
                    Case "Copie"
                        sTipoDato = "Integer"
                    Case "Nato/a il", "Accettato il", "Dimesso il", "Richiesta del", "Ultimata il", "Consegnata il", "Restituita il", "Bolla del"
                        sTipoDato = "Date"
                    Case "Tipo richiesta"
                        ' A "|" at position 0 is not treated as a separator, because IndexOf must
                        ' be greater than 0.
                        If (dc.FilterText.IndexOf("|") > 0) Then
                            dv = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobali.dtComuni.dtLTTipoRichiesta, "Descrizione", dc.FilterText.Split("|"))
                        Else
                            dv = ModLoadLookUpTableDB.FindDataTableID(ModVarGlobali.dtComuni.dtLTTipoRichiesta, "Descrizione", dc.FilterText)
                        End If
                        sTipoDato = "DataTable"
                    Case Else
                        sTipoDato = ""
                End Select

                ' Eseguo la query in base al tipo di filtro applicato
                Select Case sTipoDato
                    Case "DataTable"

                        ' Controllo se ha trovato qualcosa
                        If dv.Count > 0 Then
                            If s.Length > 0 Then s.Append(" AND ")
                            i = 0
                            s.Append("( ")
                            While i < dv.Count
                                If i > 0 Then s.Append(" OR ")
                                ' Each ID found becomes an equality, and these are joined with OR.
                                ' The view must expose an ID column.
                                s.Append(dc.DataField & " = " & dv(i)("ID"))
                                i += 1
                            End While
                            s.Append(") ")
                        Else
                            ' Non ho trovato nulla
                            If s.Length > 0 Then s.Append(" AND ")
                            ' With no matching description the clause compares with -1, which
                            ' selects no row as long as no record stores -1 in that field.
                            s.Append("(" & dc.DataField & " = -1)")
                        End If

                    Case "Array"

                        ' Controllo se ha trovato qualcosa
                        If aID.Count > 0 Then
                            If s.Length > 0 Then s.Append(" AND ")
                            i = 0
                            s.Append("( ")
                            While i < aID.Count
                                If i > 0 Then s.Append(" OR ")
                                s.Append(dc.DataField + " = " + aID(i))
                                i += 1
                            End While
                            s.Append(") ")
                        Else
                            ' Non ho trovato nulla
                            If s.Length > 0 Then s.Append(" AND ")
                            s.Append("(" & dc.DataField & " = -1)")
                        End If

                    Case "String"
                        If s.Length > 0 Then s.Append(" AND ")
                        If dc.Caption <> "ID" Then
                            ' "|" separates alternatives joined with OR. A term containing % is
                            ' used as the whole pattern, a term starting with = is an exact match,
                            ' and any other term is a prefix match. Example: "ab" gives like 'ab*'
                            ' and "=ab" gives = 'ab'. Single quotes are doubled, while DataField
                            ' is inserted as given.
                            If dc.FilterText.IndexOf("|") > 0 Then
                                ' Ho impostato OR tra più filtri
                                aTemp = dc.FilterText.Split("|")
                                i = 0
                                s.Append("( ")
                                While i < aTemp.Length
                                    If i > 0 Then
                                        s.Append(" OR ")
                                    End If
                                    If aTemp(i).IndexOf("%") <> -1 Then
                                        s.Append(dc.DataField & " like '" & aTemp(i).Replace("'", "''") & "'")
                                    Else
                                        If Left(aTemp(i), 1) = "=" Then
                                            s.Append(dc.DataField & " = '" & aTemp(i).Substring(1).Replace("'", "''") & "'")
                                        Else
                                            s.Append(dc.DataField & " like '" & aTemp(i).Replace("'", "''") & "*'")
                                        End If
                                    End If
                                    i = i + 1
                                End While
                                s.Append(") ")
                            Else
                                If dc.FilterText.IndexOf("%") <> -1 Then
                                    s.Append(dc.DataField & " like '" & dc.FilterText.Replace("'", "''") & "'")
                                Else
                                    If Left(dc.FilterText, 1) = "=" Then
                                        s.Append(dc.DataField & " = '" & dc.FilterText.Substring(1).Replace("'", "''") & "'")
                                    Else
                                        s.Append(dc.DataField & " like '" & dc.FilterText.Replace("'", "''") & "*'")
                                    End If
                                End If
                            End If
                        Else
                            s.Append(dc.DataField & " <> 0")
                        End If
                    Case "Boolean"
                        If s.Length > 0 Then s.Append(" AND ")
                        ' Only the exact texts "True" and "False" give an equality; any other text
                        ' gives a not-null test.
                        If dc.FilterText = "True" Then
                            s.Append(dc.DataField & " = True")
                        ElseIf dc.FilterText = "False" Then
                            s.Append(dc.DataField & " = False")
                        Else
                            s.Append(dc.DataField & " Is Not Null")
                        End If

                    Case "Date"
                        iInizio = s.Length
                        If s.Length > 0 Then s.Append(" AND ")
                        If dc.Caption <> "ID" Then
                            ' "^" separates terms that are joined with AND, so
                            ' ">=01/01/2020^<=31/12/2020" gives a range.
                            If dc.FilterText.IndexOf("^") > 0 Then
                                ' Ho impostato OR tra più filtri
                                aTemp = dc.FilterText.Split("^")
                                i = 0
                                iTermini = 0
                                s.Append("( ")
                                While i < aTemp.Length
                                    ' Terms shorter than 10 characters are skipped, so an
                                    ' incomplete date such as "1/1/20" adds nothing.
                                    If aTemp(i).Length >= 10 Then
                                        If iTermini > 0 Then
                                            s.Append(" AND ")
                                        End If
                                        s.Append(ModFunzioniUtili.FiltraDataGrid_Date(aTemp(i), dc.DataField))
                                        iTermini += 1
                                    End If
                                    i += 1
                                End While
                                s.Append(") ")
                                If iTermini = 0 Then s.Length = iInizio
                            Else
                                If dc.FilterText.Length >= 10 Then
                                    s.Append(ModFunzioniUtili.FiltraDataGrid_Date(dc.FilterText, dc.DataField))
                                Else
                                    s.Length = iInizio
                                End If
                            End If
                        Else
                            s.Append(dc.DataField & " <> 0")
                        End If

                    Case "Integer"
                        If s.Length > 0 Then s.Append(" AND ")
                        If dc.Caption <> "ID" Then
                            ' As for dates, "^" terms are joined with AND, e.g. ">2^<10".
                            If dc.FilterText.IndexOf("^") > 0 Then
                                ' Ho impostato OR tra più filtri
                                aTemp = dc.FilterText.Split("^")
                                i = 0
                                s.Append("( ")
                                While i < aTemp.Length
                                    If i > 0 Then s.Append(" AND ")
                                    s.Append(ModFunzioniUtili.FiltraDataGrid_Integer(aTemp(i), dc.DataField))
                                    i += 1
                                End While
                                s.Append(") ")
                            Else
                                s.Append(ModFunzioniUtili.FiltraDataGrid_Integer(dc.FilterText, dc.DataField))
                            End If
                        Else
                            s.Append(dc.DataField & " <> 0")
                        End If

                    Case "Unbound_Integer"
                        If s.Length > 0 Then s.Append(" AND ")
                        If dc.Caption <> "ID" Then
                            If dc.FilterText.IndexOf("^") > 0 Then
                                ' Ho impostato OR tra più filtri
                                aTemp = dc.FilterText.Split("^")
                                i = 0
                                s.Append("( ")
                                While i < aTemp.Length
                                    If i > 0 Then s.Append(" AND ")
                                    s.Append(ModFunzioniUtili.FiltraDataGrid_Integer(aTemp(i), dc.Tag))
                                    i += 1
                                End While
                                s.Append(") ")
                            Else
                                s.Append(ModFunzioniUtili.FiltraDataGrid_Integer(dc.FilterText, dc.Tag))
                            End If
                        Else
                            s.Append(dc.Tag + " <> 0")
                        End If
                End Select

            End If
        Next dc


        Return s.ToString

    End Function

    ' DATE
    Public Function FiltraDataGrid_Date(ByVal sFilterText As String, ByVal sDataField As String) As String

        Dim sRtn As String = ""
        Dim sData As String

        ' Two-character operators (>=, <=, <>) are tested before their one-character forms, and
        ' text with no operator means equality. The date is parsed with the current culture and
        ' written month first between # marks. Example: under an Italian culture ">=05/03/2021"
        ' gives "Campo >= #03/05/2021#".
        If sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = ">" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = ">=" Then
                sData = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sData) Then
                    sRtn = sDataField & " >= #" & Format(CDate(sData), "MM/dd/yyyy") & "#"
                Else
                    ' Text that is not a date does not raise an error. It becomes an inequality
                    ' against #01/01/1800#, which keeps every row whose value differs from that
                    ' date.
                    sRtn = sDataField & " <> #01/01/1800#"
                End If
            Else
                sData = Right(sFilterText, sFilterText.Length - 1)
                If IsDate(sData) Then
                    sRtn = sDataField & " > #" & Format(CDate(sData), "MM/dd/yyyy") & "#"
                Else
                    sRtn = sDataField & " <> #01/01/1800#"
                End If
            End If
        ElseIf sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = "<" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<=" Then
                sData = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sData) Then
                    sRtn = sDataField & " <= #" & Format(CDate(sData), "MM/dd/yyyy") & "#"
                Else
                    sRtn = sDataField & " <> #01/01/1800#"
                End If
            ElseIf sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<>" Then
                sData = Right(sFilterText, sFilterText.Length - 2)
                If IsDate(sData) Then
                    sRtn = sDataField & " <> #" & Format(CDate(sData), "MM/dd/yyyy") & "#"
                Else
                    sRtn = sDataField & " <> #01/01/1800#"
                End If
            Else
                sData = Right(sFilterText, sFilterText.Length - 1)
                If IsDate(sData) Then
                    sRtn = sDataField & " < #" & Format(CDate(sData), "MM/dd/yyyy") & "#"
                Else
                    sRtn = sDataField & " <> #01/01/1800#"
                End If
            End If
        Else
            If IsDate(sFilterText) Then
                sRtn = sDataField & " = #" & Format(CDate(sFilterText), "MM/dd/yyyy") & "#"
            Else
                sRtn = sDataField & " <> #01/01/1800#"
            End If
        End If

        Return sRtn

    End Function

    'INTEGER
    Public Function FiltraDataGrid_Integer(ByVal sFilterText As String, ByVal sDataField As String) As String

        Dim sRtn As String = ""
        Dim sInteger As String

        ' The operator rules match FiltraDataGrid_Date. Once IsNumeric accepts the text, it is
        ' inserted as typed, not reformatted. Example: "<>3" gives "Campo <> 3", while "abc" gives
        ' "Campo <> 0".
        If sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = ">" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = ">=" Then
                sInteger = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sInteger) Then
                    sRtn = sDataField & " >= " & sInteger
                Else
                    sRtn = sDataField & " <> 0"
                End If
            Else
                sInteger = Right(sFilterText, sFilterText.Length - 1)
                If IsNumeric(sInteger) Then
                    sRtn = sDataField & " > " & sInteger
                Else
                    sRtn = sDataField & " <> 0"
                End If
            End If
        ElseIf sFilterText.Length > 0 AndAlso sFilterText.Substring(0, 1) = "<" Then
            If sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<=" Then
                sInteger = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sInteger) Then
                    sRtn = sDataField & " <= " & sInteger
                Else
                    sRtn = sDataField & " <> 0"
                End If
            ElseIf sFilterText.Length > 1 AndAlso sFilterText.Substring(0, 2) = "<>" Then
                sInteger = Right(sFilterText, sFilterText.Length - 2)
                If IsNumeric(sInteger) Then
                    sRtn = sDataField & " <> " & sInteger
                Else
                    sRtn = sDataField & " <> 0"
                End If
            Else
                sInteger = Right(sFilterText, sFilterText.Length - 1)
                If IsNumeric(sInteger) Then
                    sRtn = sDataField & " < " & sInteger
                Else
                    sRtn = sDataField & " <> 0"
                End If
            End If
        Else
            If IsNumeric(sFilterText) Then
                sRtn = sDataField & " = " & sFilterText
            Else
                sRtn = sDataField & " <> 0"
            End If
        End If

        Return sRtn

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : cb_SelectedIndexChanged
    ' DESCRIPTION : Ricarica una ComboBox attraverso il DataTable di riferimento
    ' Parameters  : oFrm = form da aprire prima del ricaricamento (facoltativa)
    '               oDataConnection = connessione al database
    '               dtComune = DataTable di riferimento
    '               dtComuneSQL = query di caricamento del DataTable
    '               oComboBox = ComboBox da ricaricare
    '               bVoceVuota, bVoceAltro = voci aggiuntive della lista
    ' Returns     : Void
    '-------------------------------------------------------------------------------------------------------
    Public Sub cb_SelectedIndexChanged(ByVal oFrm As System.Windows.Forms.Form, ByVal oDataConnection As OleDbConnection, ByVal dtComune As DataTable, ByVal dtComuneSQL As String, ByVal oComboBox As ComboBox, ByVal bVoceVuota As Boolean, ByVal bVoceAltro As Boolean)

        Dim oConnectionState As System.Data.ConnectionState
        Dim dt As DataTable

        ' The optional form is shown modally and disposed before reloading, so the same instance
        ' cannot be shown again.
        If oFrm Is Nothing = False Then
            oFrm.ShowDialog()
            oFrm.Dispose()
        End If
        Try
            oConnectionState = oDataConnection.State
            If oConnectionState = ConnectionState.Closed Then oDataConnection.Open()

            ' Carico la tabella della descrizione associata
            dtComune = ModVarGlobali.dtComuni.SetLookUpTableDB(oDataConnection, dtComuneSQL)
            dt = New DataTable

            ' The combo is bound to a fresh copy that carries the optional entries selected by
            ' bVoceVuota and bVoceAltro.
            ModLoadLookUpTable.CopyLookUpTable(dtComune, dt, bVoceVuota, bVoceAltro)

            oComboBox.DataSource = dt
            oComboBox.DisplayMember = "Descrizione"
            oComboBox.ValueMember = "ID"

        Catch ex As Exception
            ' Errors are only displayed, and the combo keeps its previous data source.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally
            ' The connection is closed only if it was closed on entry.
            If oConnectionState = ConnectionState.Closed Then oDataConnection.Close()
        End Try

    End Sub


    '-------------------------------------------------------------------------------------------------------
    ' Function    : ConvertiDataToString
    ' DESCRIPTION : Converte la data passata in una data stringa
    ' Parameters  : dData = data
    '               sFormato = formato di scrittura
    ' Returns     : String = data stringa
    '-------------------------------------------------------------------------------------------------------
    Public Function ConvertiDataToString(ByVal dData As Date, ByVal sFormato As String) As String

        Dim sData As String = ""

        ' Converto il mese
        If sFormato.Contains("Mese") Then
            If dData.Month = 1 Then
                sData = "Gennaio"
            ElseIf dData.Month = 2 Then
                sData = "Febbraio"
            ElseIf dData.Month = 3 Then
                sData = "Marzo"
            ElseIf dData.Month = 4 Then
                sData = "Aprile"
            ElseIf dData.Month = 5 Then
                sData = "Maggio"
            ElseIf dData.Month = 6 Then
                sData = "Giugno"
            ElseIf dData.Month = 7 Then
                sData = "Luglio"
            ElseIf dData.Month = 8 Then
                sData = "Agosto"
            ElseIf dData.Month = 9 Then
                sData = "Settembre"
            ElseIf dData.Month = 10 Then
                sData = "Ottobre"
            ElseIf dData.Month = 11 Then
                sData = "Novembre"
            ElseIf dData.Month = 12 Then
                sData = "Dicembre"
            End If
        End If

        ' Converto l'anno
        If sFormato.Contains("Anno") Then
            If sData = "" Then
                sData = dData.Year.ToString
            Else
                sData = sData & " " & dData.Year.ToString
            End If
        End If

        Return sData

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : GeneraContatore
    ' DESCRIPTION : Genera un contatore
    ' Parameters  : dc = connessione al database
    '               sCampo = nome del campo
    '               sFormatoValore = formato del numero
    '               sAnnoValore = anno del contatore
    '               sInizioValore = valore iniziale del contatore
    ' Returns     : String = contatore generato, vuoto in caso di errore
    '-------------------------------------------------------------------------------------------------------
    Public Function GeneraContatore(ByVal dc As OleDbConnection, ByVal sCampo As String, ByVal sFormatoValore As String, ByVal sAnnoValore As String, ByVal sInizioValore As String) As String

        Dim drProTemp As OleDbDataReader
        Dim cmd As OleDbCommand
        Dim sSql As String
        Dim sValore As String
        Dim iConnectionState As Integer
        Dim iAnno As Integer
        Dim lPresente As Boolean

        ' Controllo se è impostato l'inizio altrimento il valore del contatore è nullo
        If sInizioValore = "-1" Then
            Return ""
        End If

        Try

            ' Cerco il contatore se e' presente
            iConnectionState = dc.State
            If iConnectionState = ConnectionState.Closed Then dc.Open()

            sSql = "SELECT Valore FROM Codice WHERE Campo = ?"

            cmd = New OleDbCommand(sSql, dc)
            cmd.Parameters.AddWithValue("Campo", sCampo)
            drProTemp = cmd.ExecuteReader
            ' Only the first row for sCampo is read.
            If drProTemp.HasRows Then
                drProTemp.Read()
                sValore = drProTemp("Valore")
                lPresente = True
            Else
                ' Il contatore non è presente
                ' Controllo se è impostato il formato AnnoContatore
                If sFormatoValore = "AnnoContatore" Then
                    If sAnnoValore = "" Then
                        iAnno = Now.Year
                        ' This seed is used only when Codice has no row for sCampo. The seed
                        ' itself is never issued, because it is incremented below. The first
                        ' number returned is therefore the start value plus one. Example: year
                        ' 2030 and start "5" seed "2030000005" and return "2030000006".
                        sValore = iAnno.ToString & sInizioValore.PadLeft(CONTATORE_PROGRESSIVO_LUNG, "0")
                    Else
                        sValore = sAnnoValore & sInizioValore.PadLeft(CONTATORE_PROGRESSIVO_LUNG, "0")
                    End If
                Else
                    ' Without the year format the value is a plain ten-digit number. CInt below
                    ' limits it to 2147483647, and a larger stored value fails and returns "".
                    sValore = sInizioValore.PadLeft(10, "0")
                End If
                lPresente = False
            End If
            drProTemp.Close()

            ' Genero il contatore
            ' Controllo se è impostato il formato AnnoContatore
            If sFormatoValore = "AnnoContatore" Then
                ' Se l'anno impostato è vuoto diventa anno corrente
                If sAnnoValore = "" Then
                    ' An empty year means the current clock year. When the stored year differs
                    ' from it, numbering restarts at 000001 whatever sInizioValore says.
                    GeneraContatore = CStr(Now.Year)
                    ' Verifico se l'anno del contatore e' quello corrente
                    If sValore.Substring(0, CONTATORE_ANNO_LUNG) = GeneraContatore Then
                        ' The stored value must hold at least 10 characters: four for the year,
                        ' then six for the number. Example: stored "2030000041" in year 2030 gives
                        ' "2030000042". At 999999 the number becomes "1000000", so the result
                        ' grows to 11 characters.
                        GeneraContatore = GeneraContatore & CStr(CInt(sValore.Substring(CONTATORE_ANNO_LUNG, CONTATORE_PROGRESSIVO_LUNG)) + 1).PadLeft(CONTATORE_PROGRESSIVO_LUNG, "0")
                    Else
                        ' Nuovo numerario
                        GeneraContatore = GeneraContatore & "000001"
                    End If
                Else
                    ' Controllo solo il numerario
                    GeneraContatore = sAnnoValore
                    ' With an explicit year the stored year is not compared. Only its six-digit
                    ' part is incremented, and the given year is put in front, so changing the
                    ' year does not restart the count.
                    GeneraContatore = GeneraContatore & CStr(CInt(sValore.Substring(CONTATORE_ANNO_LUNG, CONTATORE_PROGRESSIVO_LUNG)) + 1).PadLeft(CONTATORE_PROGRESSIVO_LUNG, "0")
                End If
            Else
                ' non è impostato il formato
                GeneraContatore = CStr(CInt(sValore) + 1).PadLeft(10, "0")
            End If

            ' Eseguo il comando di Update e Insert
            If lPresente Then
                sSql = "UPDATE Codice SET Valore = ? WHERE Campo = ?"
                cmd = New OleDbCommand(sSql, dc)
                ' OleDb binds ? markers by position, not by name. Valore must be added before
                ' Campo here to match the UPDATE text; the INSERT below needs the opposite order.
                cmd.Parameters.AddWithValue("Valore", GeneraContatore)
                cmd.Parameters.AddWithValue("Campo", sCampo)
                cmd.ExecuteNonQuery()
            Else
                sSql = "INSERT INTO Codice (Campo,Valore) VALUES (?,?)"
                cmd = New OleDbCommand(sSql, dc)
                cmd.Parameters.AddWithValue("Campo", sCampo)
                cmd.Parameters.AddWithValue("Valore", GeneraContatore)
                cmd.ExecuteNonQuery()
            End If

            ' Distruggo il command
            cmd.Dispose()

        Catch ex As Exception
            ' Any error, including a stored value too short or not numeric, is shown to the user
            ' and yields "".
            System.Windows.Forms.MessageBox.Show(ex.Message)
            GeneraContatore = ""
        Finally
            ' The connection is closed only if it was closed on entry, so a caller's open
            ' connection stays open.
            If iConnectionState = ConnectionState.Closed Then dc.Close()
        End Try

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : DetIDToCampo
    ' DESCRIPTION : Restituisce il campo indicato
    ' Parameters  : dc = connessione al database
    '               iID = ID del record di cui cercare il campo
    '               sTabella = tabella da cercare
    '               sCampo = nome del campo da restituire
    ' Returns     : object = valore del campo trovato, stringa vuota altrimenti
    '-------------------------------------------------------------------------------------------------------
    Public Function DetIDToCampo(ByVal dc As OleDbConnection, ByVal iID As Integer, ByVal sTabella As String, ByVal sCampo As String) As Object

        Dim iConnectionState As Integer
        Dim sSql As String
        Dim cmd As OleDbCommand
        Dim iValore As Object

        iConnectionState = dc.State
        ' The connection is opened before the Try, so a failure to open reaches the caller instead
        ' of the message box.
        If iConnectionState = ConnectionState.Closed Then dc.Open()

        Try

            ' Definisce il comandi select
            sSql = "SELECT " & sCampo & " FROM " & sTabella & " WHERE ID = ?"
            cmd = New OleDbCommand(sSql, dc)

            ' Definizione dei parametri di ricerca
            cmd.Parameters.Add(New OleDbParameter("ID", OleDbType.Integer, 0, "ID"))

            ' Eseguo la ricerca
            cmd.Parameters(0).Value = iID
            ' ExecuteScalar returns the first column of the first row. A missing row (Nothing), a
            ' Null field and an error all give "", so the caller cannot tell these cases apart.
            iValore = cmd.ExecuteScalar

            ' Controllo se il valore è vuoto
            If iValore Is Nothing Then
                Return ""
            ElseIf iValore Is DBNull.Value Then
                Return ""
            End If

            Return iValore

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return ""
        Finally
            If iConnectionState = ConnectionState.Closed Then dc.Close()
        End Try

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : DetCampoToCampo
    ' DESCRIPTION : Restituisce il campo indicato
    ' Parameters  : dc = connessione al database
    '               sTabella = tabella da cercare
    '               sCampo = nome del campo da restituire
    '               sWhere = condizione di ricerca
    ' Returns     : object = valore del campo trovato, stringa vuota altrimenti
    '-------------------------------------------------------------------------------------------------------
    Public Function DetCampoToCampo(ByVal dc As OleDbConnection, ByVal sTabella As String, ByVal sCampo As String, ByVal sWhere As String) As Object

        Dim iConnectionState As Integer
        Dim sSql As String
        Dim cmd As OleDbCommand
        Dim iValore As Object

        iConnectionState = dc.State
        ' As in DetIDToCampo, an open failure is raised to the caller, not shown.
        If iConnectionState = ConnectionState.Closed Then dc.Open()

        Try

            ' Definisce il comandi select
            sSql = "SELECT " & sCampo & " FROM " & sTabella & " WHERE " & sWhere
            cmd = New OleDbCommand(sSql, dc)

            ' Eseguo la ricerca
            iValore = cmd.ExecuteScalar

            ' Controllo se il valore è vuoto
            If iValore Is Nothing Then
                Return ""
            ElseIf iValore Is DBNull.Value Then
                Return ""
            End If

            Return iValore

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
            Return ""
        Finally
            If iConnectionState = ConnectionState.Closed Then dc.Close()
        End Try

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : DetIDToDescrizione
    ' DESCRIPTION : Restituisce la descrizione corrispondente all'ID all'interno della datatable
    ' Parameters  : dt = datatable in cui cercare la corrispondenza
    '               iID = ID da cercare all'interno della datatable
    ' Returns     : String = descrizione corrispondente a iID, vuoto se non lo trova
    '-------------------------------------------------------------------------------------------------------
    Public Function DetIDToDescrizione(ByVal dt As DataTable, ByVal iID As Integer) As String

        ' iID is an Integer, so the filter needs no quoting. Only the first matching row is used,
        ' and no match returns "".
        Dim dv As DataView = FiltraDataTable(dt, "ID = " & iID, "")
        If dv.Count > 0 Then
            Return dv(0)("Descrizione")
        End If

        Return ""

    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : DetParte_Codice
    ' DESCRIPTION : Effettua lo split e restituisce solo la parte di codice
    ' Parameters  : sDescrizione = descrizione da splittare
    ' Returns     : String
    '-------------------------------------------------------------------------------------------------------
    Public Function DetParte_Codice(ByVal sDescrizione As String) As String
        ' Splits at the first hyphen, which must not be the first character. Example: "AB1 -
        ' Eczema" gives "AB1", while "-x" or text without a hyphen gives "".
        Dim i As Integer = sDescrizione.IndexOf("-")
        If i > 0 Then Return sDescrizione.Substring(0, i).Trim
        Return ""
    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : DetParte_Descrizione
    ' DESCRIPTION : Effettua lo split e restituisce solo la parte di descrizione
    ' Parameters  : sDescrizione = descrizione da splittare
    ' Returns     : String
    '-------------------------------------------------------------------------------------------------------
    Public Function DetParte_Descrizione(ByVal sDescrizione As String) As String
        Dim i As Integer = sDescrizione.IndexOf("-")
        ' Returns everything after the first hyphen, trimmed, so "A-B-C" gives "B-C".
        If i > 0 Then Return sDescrizione.Substring(i + 1, sDescrizione.Length - i - 1).Trim
        Return ""
    End Function

    '-------------------------------------------------------------------------------------------------------
    ' Function    : InviaEMail
    ' DESCRIPTION : Invia un'E-Mail dati i parametri
    ' Parameters  : Smtp1 = control dell'SMTP
    '               sEMail_From = Indirizzo E-Mail del mittente
    '               sEMail_To = Indirizzo E-Mail del destinatario
    '               sEMail_CC = Indirizzo E-Mail CC
    '               sEMail_BCC = Indirizzo E-Mail BCC
    '               sEMail_Subject = Oggetto dell'email
    '               sEMail_Body = corpo dell'E-Mail
    '               sAllegati = Allegati
    ' Returns     : bool = true se è riuscita ad inviare, false altrimenti
    '-------------------------------------------------------------------------------------------------------
    Public Function InviaEMail(ByVal Smtp1 As Smtp, ByVal sEMail_From As String, ByVal sEMail_To As String, ByVal sEMail_CC As String, ByVal sEMail_BCC As String, ByVal sEMail_Subject As String, ByVal sEMail_Body As String, ByVal sAllegati As String) As Boolean

        Dim aEmail() As String
        Dim aAllegati() As String
        Dim Att As MimeAttachmentStream
        Dim objMessage As New MessageStream()
        Dim i As Integer

        Att = Nothing

        Try

            ' Specify sender
            objMessage.From = New MailAddress(sEMail_From.Trim)

            ' Specify subject
            objMessage.Subject = sEMail_Subject.Trim

            ' Specify text body
            objMessage.Text = sEMail_Body.Trim


            ' Add "To" addresses
            If sEMail_To <> "" Then
                ' Addresses are separated by ";". Empty entries, such as after a trailing ";", are
                ' skipped, and each address is trimmed.
                aEmail = sEMail_To.Split(";")
                For i = 0 To aEmail.Length - 1
                    If aEmail(i) <> "" Then objMessage.To.Add(New MailAddress(aEmail(i).Trim))
                Next
            End If

            ' Add "CC" addresses
            If sEMail_CC <> "" Then
                aEmail = sEMail_CC.Split(";")
                For i = 0 To aEmail.Length - 1
                    If aEmail(i) <> "" Then objMessage.CC.Add(New MailAddress(aEmail(i).Trim))
                Next
            End If

            ' Add "BCC" addresses
            If sEMail_BCC <> "" Then
                aEmail = sEMail_BCC.Split(";")
                For i = 0 To aEmail.Length - 1
                    If aEmail(i) <> "" Then objMessage.BCC.Add(New MailAddress(aEmail(i).Trim))
                Next
            End If

            ' Add attachment
            If sAllegati <> "" Then
                aAllegati = sAllegati.Split(";")
                For i = 0 To aAllegati.Length - 1
                    ' Attachment paths that do not exist are skipped silently, and the message is
                    ' still sent without them.
                    If File.Exists(aAllegati(i).Trim) Then
                        Att = New MimeAttachmentStream(aAllegati(i).Trim)
                        objMessage.Attachments.Add(Att)
                        Att = Nothing
                    End If
                Next
            End If

            ' specifies the SMTP server
            Smtp1.Server = ModVarGlobali.sSMTP_Server
            ' Server and port are read from the globals on every call. A non-numeric port throws,
            ' and the function returns False.
            Smtp1.ServerPort = CInt(ModVarGlobali.sSMTP_ServerPort)

            ' Send the message
            Smtp1.Send(objMessage)

            ' Close the connection
            Smtp1.Close()

            ' True is returned only after Send and Close both completed without an exception.
            InviaEMail = True

        Catch ex As Exception

            ' Closing is attempted again after a failure, and errors from that close are discarded
            ' so the original message is the one shown.
            Try
                Smtp1.Close()
            Catch
            End Try

            System.Windows.Forms.MessageBox.Show(ex.Message)
            InviaEMail = False
        End Try

    End Function

End Module
