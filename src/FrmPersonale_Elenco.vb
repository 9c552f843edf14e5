Imports System.Data.OleDb

Public Class FrmPersonale_Elenco

    'Istanza locale ad oggetti per Connection e DataAdapter
    Private oDataConnection As OleDbConnection
    Private daPersonale As OleDbDataAdapter

    'Dichiarazione variabili globali al Form
    Private oFrmStato As FrmStato

#Region "Form events"

    ''' <summary>
    ''' Opens the connection only for the initial load; the Finally block closes it and the status
    ''' window even when opening or loading fails.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Visualizzazione finestra di stato
        oFrmStato = New FrmStato()
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        'Inizializzo le variabili a oggetti legati al database
        oDataConnection = oDBDataSource.dcDBArchCartelle
        daPersonale = oDBDataSource.daPersonale

        'Impostazione della stringa di connessione al DataBase
        oDataConnection.ConnectionString = sConnectionStringDBServer

        Try

            'Apertura della connessione
            oDataConnection.Open()

            'Inizializzo i controlli del form
            InizializzaControlli()

            'Caricamento del dataset
            CaricaDataset()

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        Finally

            'Chiusura della connessione
            oDataConnection.Close()

            'Chiusura della finestra di stato
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try

    End Sub

    Private Sub RibbonButton_HomeAzione_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Nuovo.Click

        Dim oFrmDettaglio As New FrmPersonale
        ' The detail window gets the same connection object, which is already closed once loading
        ' has finished.
        oFrmDettaglio.oDataConnection = oDataConnection
        oFrmDettaglio.oDataAdapter = daPersonale
        oFrmDettaglio.oDataTable = dsPersonale.Personale
        oFrmDettaglio.dgr = dgr
        ' -1 is passed in place of a row ID when adding a new person; the double-click path passes
        ' the selected row's ID instead.
        oFrmDettaglio.iID = -1
        oFrmDettaglio.ShowDialog()

        If oFrmDettaglio.bEffettuataModifica = True Then
            DataGrid_Aggiorna()
            bsPersonale.Sort = "Account, Nominativo"
        End If

    End Sub

    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Anteprima.Click
        StampaElenco(dgr, "Elenco personale")
    End Sub

    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Stampa.Click
        StampaElenco(dgr, "Elenco personale")
    End Sub

    Private Sub RibbonButton_HomeFinestra_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Close()
    End Sub

    Private Sub ctmiNuovoPersonale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim oFrmDettaglio As New FrmPersonale
        oFrmDettaglio.oDataConnection = oDataConnection
        oFrmDettaglio.oDataAdapter = daPersonale
        oFrmDettaglio.oDataTable = dsPersonale.Personale
        oFrmDettaglio.dgr = dgr
        oFrmDettaglio.iID = -1
        oFrmDettaglio.ShowDialog()

        If oFrmDettaglio.bEffettuataModifica = True Then
            bsPersonale.Sort = "Account, Nominativo"
            DataGrid_Aggiorna()
        End If

    End Sub

    Private Sub ctmiStampaElenco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StampaElenco(dgr, "Elenco personale")
    End Sub

    Private Sub dgr_FilterChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgr.FilterChange
        DataGridFiltraPeriodo(bsPersonale, dgr)
    End Sub

    ''' <summary>
    ''' Both DBNull and zero are shown as an empty cell, so a stored zero looks the same as a
    ''' missing value.
    ''' </summary>
    Private Sub dgr_FormatText(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.FormatTextEventArgs) Handles dgr.FormatText

        'Eliminazione degli zeri nelle celle della griglia
        If dgr(e.Row, e.Column.Caption) Is DBNull.Value Then
            e.Value = ""
        Else
            If dgr(e.Row, e.Column.Caption) = 0 Then
                e.Value = ""
            Else
                e.Value = CStr(dgr(e.Row, e.Column.Caption))
            End If
        End If

    End Sub

    Private Sub dgr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgr.DoubleClick

        'Aggiornamento della selezione nella griglia
        dgr.SelectedRows.Clear()
        ' Replacing the selection with the current row makes SelectedRows(0) the row that was
        ' double-clicked.
        dgr.SelectedRows.Add(dgr.Bookmark)

        ' A bookmark of -1 means there is no current row, so no detail window is opened.
        If dgr.SelectedRows.Count > 0 AndAlso dgr.Bookmark <> -1 Then

            'COMPORTAMENTO STANDARD
            'Ricerca della riga selezionata e visualizzazione dettaglio
            Dim iRiga As Integer = dgr.SelectedRows(0)

            Dim oFrmDettaglio As New FrmPersonale
            oFrmDettaglio.oDataConnection = oDataConnection
            oFrmDettaglio.oDataAdapter = daPersonale
            oFrmDettaglio.oDataTable = dsPersonale.Personale
            oFrmDettaglio.dgr = dgr
            ' CInt fails if the row's ID is DBNull.
            oFrmDettaglio.iID = CInt(dgr.Item(iRiga, "ID"))
            oFrmDettaglio.ShowDialog()

            If oFrmDettaglio.bEffettuataModifica = True Then
                bsPersonale.Sort = "Account, Nominativo"
                DataGrid_Aggiorna()
            End If

        End If

    End Sub

#End Region

#Region "Methods"

    '******************************************************************
    'ROUTINES PER IL DATABASE
    'Inizializzazione form
    '******************************************************************
    Private Sub InizializzaControlli()

        'C1Combo
        CaricaC1DataGrid_ValueList()

    End Sub

    Private Sub CaricaC1DataGrid_ValueList()

        'Carica i valori di *ruolo* e *area*
        CaricaC1DataGridDaDataTable("Ruolo", dtComuni.dtLTPersonale_Ruolo, dgr)
        CaricaC1DataGridDaDataTable("Area", dtComuni.dtLTPersonale_Area, dgr)

    End Sub

    '******************************************************************
    'ROUTINES PER IL DATABASE
    'Routine che carica il datagrid principale
    '******************************************************************
    Private Sub CaricaDataset()

        Try

            'Carica il dataset
            LoadDataSet(daPersonale, dsPersonale)

            'Aggiornamento della datagrid
            DataGrid_Aggiorna()

        Catch ex As Exception

            ' Errors while loading the dataset are shown here and not rethrown, so the outer
            ' handler in Frm_Load only sees failures from opening the connection or loading the
            ' lookups.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    '******************************************************************
    'ROUTINES PER LA GESTIONE DEI Datagrid
    'Filtra la datagrid in base ai filtri presenti nella colonna
    'e rinfresca le informazioni della testatura della griglia.
    '******************************************************************
    Private Sub DataGridFiltraPeriodo(ByRef bs As BindingSource, ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, Optional ByVal sFiltroAggiuntivo As String = "")

        'Esegue il filtraggio dei dati sulla griglia e ottiene la stringa filtro equivalente
        Dim sMyFiltro As String = FiltraDataGrid(dgr)

        ' For example, a grid filter "Ruolo = 'X'" plus the extra "Area = 'Y'" gives "Ruolo = 'X'
        ' AND Area = 'Y'"; with no grid filter, only the extra part is used.
        If sFiltroAggiuntivo <> "" Then
            sMyFiltro += IIf(sMyFiltro <> "", " AND ", "") & sFiltroAggiuntivo
        End If

        ' An empty string removes the filter and shows every row again.
        bs.Filter = sMyFiltro

        'Aggiornamento della datagrid
        DataGrid_Aggiorna()

    End Sub

    ''' <summary>
    ''' Counts the rows visible in split 0 after filtering, so the caption reads, for example,
    ''' "Totale personale 12" when 12 rows pass the filter.
    ''' </summary>
    Private Sub DataGrid_Aggiorna()
        'Per Aggiornare solo il caption
        dgr.Caption = "Totale personale " & dgr.Splits(0).Rows.Count.ToString
    End Sub

#End Region

End Class
