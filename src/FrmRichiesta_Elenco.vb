Imports System.ComponentModel

Public Class FrmRichiesta_Elenco
#Region "Variabili private della form"
    Dim oDataConnection As OleDb.OleDbConnection
    Dim daPaziente_Richiesta As OleDb.OleDbDataAdapter
    Dim daRichieste_Elenco As OleDb.OleDbDataAdapter
    Dim oFrmStato As FrmStato
#End Region

#Region "Gestione della form"

    ''' <summary>
    ''' Inizializza la form e carica i dati nella griglia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The wait window stays up during connection and loading and is disposed in Finally even
        ' when loading fails.
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")

        oDataConnection = oDBDataSource.dcDBArchCartelle
        oDataConnection.ConnectionString = sConnectionStringDBServer

        Try
            oDataConnection.Open()

            ' Kept for the delete command, which needs this adapter.
            daPaziente_Richiesta = oDBDataSource.daPaziente_Richiesta
            InizializzaControlli()
            CaricaDataset()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The connection is closed after loading whether it succeeded or not. Every later
            ' action that needs it must open it again.
            oDataConnection.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub
#End Region

#Region "Gestione interfaccia utente"

    ''' <summary>
    ''' Inizializza tutti controlli presenti sul form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InizializzaControlli()
        CaricaC1DataGrid_ValueList()

        Dim dDataDal As DateTime
        Dim dDataAl As DateTime
        ' Called only to fill the edit boxes with valid dates at startup. The returned dates are
        ' discarded.
        PeriodoRiferimento(dDataDal, dDataAl)
    End Sub

    ''' <summary>
    ''' Carica le informazioni della valuelist del controllo C1DataGrid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaC1DataGrid_ValueList()
        CaricaC1DataGridDaDataTable("Tipo richiesta", dtComuni.dtLTTipoRichiesta, dgr)
    End Sub

    ''' <summary>
    ''' Carica tutti i dati nel dataset legato all'origine dati della griglia
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaDataset()
        Try
            Dim dDataDal As DateTime
            Dim dDataAl As DateTime

            PeriodoRiferimento(dDataDal, dDataAl)

            ' Checked selects the adapter that returns only requests not yet finished.
            If Me.RibbonCheckBox_HomeAzione_DaUltimare.Checked = False Then
                daRichieste_Elenco = oDBDataSource.daPaziente_Richiesta_Elenco
            Else
                daRichieste_Elenco = oDBDataSource.daPaziente_Richiesta_ElencoDaUltimare
            End If

            ' OleDb parameters are positional. Index 0 must be the start and index 1 the end of
            ' the period, matching the placeholder order in both adapters' queries.
            daRichieste_Elenco.SelectCommand.Parameters(0).Value = dDataDal
            daRichieste_Elenco.SelectCommand.Parameters(1).Value = dDataAl

            LoadDataSet(daRichieste_Elenco, Me.dsPaziente_Richiesta_Elenco)
            DataGrid_Aggiorna()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "Gestione eventi controlli"

#Region "Gruppo Azione"

    ''' <summary>
    ''' Carica lista delle richieste in base alle opzioni impostate
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RibbonButton_HomeAzione_Ricerca_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Ricerca.Click
        Dim dDataDal As DateTime
        Dim dDataAl As DateTime

        PeriodoRiferimento(dDataDal, dDataAl)

        ' The connection is closed between operations, so it is reopened for each search.
        oDataConnection.Open()

        Try
            'Aggiorna dataset
            CaricaDataset()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
        End Try
    End Sub

#End Region

#Region "Gruppo Stampa"

    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Anteprima.Click
        StampaElenco(Me.dgr, "Elenco richieste")
    End Sub

    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Stampa.Click
        StampaElenco(Me.dgr, "Elenco richieste")
    End Sub
#End Region

#Region "Gruppo Finestra"
    Private Sub RibbonButton_HomeFinestra_Chiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Me.Close()
    End Sub
#End Region

#Region "Altri eventi"

    ''' <summary>
    ''' Ricarica l'elenco delle richieste quando cambia l'opzione "Da ultimare"
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RibbonCheckBox_HomeAzione_DaUltimare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonCheckBox_HomeAzione_DaUltimare.CheckedChanged
        CaricaDataset()
    End Sub

#End Region

#Region "Eventi del menu contestuale"

    ''' <summary>
    ''' Abilita o disabilita gli elementi del menu contestuale in base all'autorizzazione dell'utente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ctmsRichieste_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmsRichieste.Opening
        ' -1 has every bit set, so each item is enabled for any nonzero authorization value and
        ' disabled only for zero.
        Me.tsmiRichieste_UltimateOggi.Enabled = (iUser_Autorizzazione And -1) <> 0
        Me.tsmiRichieste_AnnullaData.Enabled = (iUser_Autorizzazione And -1) <> 0
        Me.tsmiRichieste_Cancella.Enabled = (iUser_Autorizzazione And -1) <> 0
    End Sub

    Private Sub tsmiRichieste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRichieste_Cancella.Click, tsmiRichieste_UltimateOggi.Click, tsmiRichieste_AnnullaData_UltimataIl.Click, tsmiRichieste_StampaFoglioDelega.Click
        Dim dgrSelectedRow As Integer

        If sender Is tsmiRichieste_StampaFoglioDelega Then
            If dgr.SelectedRows.Count > 0 Then
                ' Only the first selected row is used; SelectedRows holds row indexes.
                dgrSelectedRow = dgr.SelectedRows(0)
                Dim sNominativo_PazientePerFoglioDelega As String = CType(dgr.Item(dgrSelectedRow, "Cognome") + " " + dgr.Item(dgrSelectedRow, "Nome"), String)

                Richieste_ComponiFoglioDelega(sNominativo_PazientePerFoglioDelega, dgr)
            Else
                MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        ElseIf sender Is tsmiRichieste_UltimateOggi Then
            ' Now includes the time of day, not just the date.
            Richieste_ImpostaData(oDataConnection, dgr, "DataUltimata", Now)
        ElseIf sender Is tsmiRichieste_AnnullaData_UltimataIl Then
            ' DBNull.Value empties the finished date, so the request counts as unfinished again.
            Richieste_ImpostaData(oDataConnection, dgr, "DataUltimata", DBNull.Value)
        ElseIf sender Is tsmiRichieste_Cancella Then
            Richieste_Cancella(oDataConnection, daPaziente_Richiesta, Nothing, dgr)
            ' Reloads so the deleted rows leave the grid and the total.
            CaricaDataset()
        End If
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Restituisce le date DA e A rappresentate nei controlli a nastro, ed effettua il controllo che siano valorizzate correttamente e nel caso non lo siano imposta date automatiche.
    ''' </summary>
    ''' <param name="dDataDal"></param>
    ''' <param name="dDataAl"></param>
    ''' <remarks></remarks>
    Private Sub PeriodoRiferimento(ByRef dDataDal As DateTime, ByRef dDataAl As DateTime)
        If IsDate(Me.RibbonEditBox_HomeAzione_DataDal.Text) Then
            dDataDal = CDate(Me.RibbonEditBox_HomeAzione_DataDal.Text)
        Else
            dDataDal = DateSerial(Now.Year, 1, 1)
        End If

        If IsDate(Me.RibbonEditBox_HomeAzione_DataAl.Text) Then
            dDataAl = CDate(Me.RibbonEditBox_HomeAzione_DataAl.Text)
        Else
            dDataAl = DateSerial(Now.Year, 12, 31)
        End If

        ' The normalized dates are written back so the boxes always show the period actually used.
        ' Unparsable text is replaced by the current year's first or last day.
        Me.RibbonEditBox_HomeAzione_DataDal.Text = dDataDal.ToShortDateString
        Me.RibbonEditBox_HomeAzione_DataAl.Text = dDataAl.ToShortDateString
    End Sub

    Private Sub dgr_FilterChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgr.FilterChange
        Dim dDataDal As DateTime
        Dim dDataAl As DateTime

        PeriodoRiferimento(dDataDal, dDataAl)

        ' Both the extra filter and the date field are passed empty, so only the grid's filter bar
        ' applies here. The period filter branch is never taken from this call.
        DataGrid_FiltraPeriodo(Me.bsPaziente_Richiesta_Elenco, dgr, "", "", dDataDal, dDataAl)
    End Sub

    ''' <summary>
    ''' Filtra i dati presenti all'origine dati filtrando prima i campi presenti nel controllo DataGrid e successivamente aggiunge un filtro sul periodo di riferimento
    ''' </summary>
    ''' <param name="bs">Origine dati</param>
    ''' <param name="dgr">C1TrueDBGrid</param>
    ''' <param name="sFiltroAggiuntivo">Stringa di un filtro aggiuntivo</param>
    ''' <param name="sCampoData">Campo dell'origine dati sul quale applicare l'eventuale filtro del periodo di riferimento</param>
    ''' <param name="dDataDal">Data Dal</param>
    ''' <param name="dDataAl">Data Al</param>
    ''' <remarks></remarks>
    Private Sub DataGrid_FiltraPeriodo(ByRef bs As BindingSource, ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal sFiltroAggiuntivo As String, ByVal sCampoData As String, ByVal dDataDal As DateTime, ByVal dDataAl As DateTime)
        Dim sDataDal As String
        Dim sDataAl As String

        Dim sFiltro As String = FiltraDataGrid(dgr)

        If sFiltroAggiuntivo <> "" Then
            sFiltro = sFiltro + IIf(sFiltro <> "", " AND ", "")
            sFiltro = sFiltro + sFiltroAggiuntivo
        End If

        If sCampoData <> "" Then
            ' DataView filter date literals between # signs are read month first whatever the
            ' culture, hence the fixed MM/dd/yyyy format. A DataAl of day 31 becomes #12/31/yyyy
            ' 23:59:59#, so rows timestamped during the last day still pass.
            sDataDal = Format(dDataDal, "MM/dd/yyyy") + " 00:00:00"
            sDataAl = Format(dDataAl, "MM/dd/yyyy") + " 23:59:59"

            ' The AND is added only when something precedes it, so the filter never starts with
            ' AND.
            sFiltro = sFiltro + IIf(sFiltro <> "", " AND ", "")
            sFiltro = sFiltro + "(" + sCampoData + " >= " + "#" + sDataDal + "#" + " AND " + sCampoData + " <= " + "#" + sDataAl + "#)"
        End If

        bs.Filter = sFiltro

        DataGrid_Aggiorna()
    End Sub

    ''' <summary>
    ''' Ordina l'origine dati della griglia e aggiorna il titolo con il totale delle righe
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataGrid_Aggiorna()
        Dim intTotalRows As Integer

        ' Re-applied on every refresh so the list stays ordered by request date after reloads and
        ' filters.
        Me.bsPaziente_Richiesta_Elenco.Sort = "DataRichiesta"
        ' Counted after the filter is set, so the caption shows the visible rows, not all loaded
        ' ones.
        intTotalRows = dgr.Splits(0).Rows.Count

        Me.dgr.Caption = "Totale richieste " + intTotalRows.ToString
    End Sub
End Class
