' Prepares the patient form: on load it shows a wait window, opens the shared connection, fills
' the grid value lists from lookup tables, then either starts a new record or moves to the grid's
' current row. Loading then cascades down three grids: folders for the patient iID, admissions for
' the selected folder, requests for the selected admission. Each level stores the selected row's
' ID in a shared field (iIDCartella, iIDRicovero, iIDRichiesta), passes it to the next level, and
' zeroes the lower IDs and clears the lower grids when nothing is selected. Toolbar buttons are
' enabled from the mode string sModalitaForm.
#Region " Imports "

Imports System.Drawing

Imports System.Data
Imports System.Data.OleDb

Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid

Imports ArchCartDermo.NET.ModConnectionString
Imports ArchCartDermo.NET.ModLoadLookUpTable
Imports ArchCartDermo.NET.ModManageUtility
Imports ArchCartDermo.NET.ModManagerDataSet
Imports ArchCartDermo.NET.ModFunzioniUtili
Imports ArchCartDermo.NET.ModVarGlobali
Imports ArchCartDermo.NET.ModBuildDBFilter

Imports system.threading


#End Region

''' -----------------------------------------------------------------------------
''' Project	 : ArchCartDermo.NET
''' Class	 : GestPazienteArchivio.FrmPaziente
''' 
''' -----------------------------------------------------------------------------
''' <summary>
''' 	Questa classe espone le proprieta e le procedure del Form Paziente.
''' </summary>
''' <remarks>
''' </remarks>
''' -----------------------------------------------------------------------------
Partial Public Class FrmPaziente
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Inizializzazioni oggetti"

#End Region

#Region " Procedure di gestione Form "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Routine chiamata durante il caricamento della finestra.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The wait window opens before any work starts and is closed and disposed in Finally, so
        ' it goes away even when loading fails.
        oFrmStato = New FrmStato()
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")
        oDataConnection.ConnectionString = sConnectionStringDBServer
        Try
            sTabellaReLoad = "Paziente" 'assegno il nome della tabella.
            bEffettuataModifica = False

            bFrm_Closing = False

            ' The three adapters come from the shared oDBDataSource; the CaricaDataSet_* routines
            ' below set their first select parameter before each fill.
            daPaziente_Cartella = ModVarGlobali.oDBDataSource.daPaziente_Cartella
            daPaziente_Ricovero = ModVarGlobali.oDBDataSource.daPaziente_Ricovero
            daPaziente_Richiesta = ModVarGlobali.oDBDataSource.daPaziente_Richiesta

            ' cm is the binding manager for the main grid's source and member; it is read below to
            ' get the DataView behind the grid's current row.
            cm = Me.BindingContext(dgr.DataSource, dgr.DataMember)
            ' The connection has to be open before the value lists load, because each lookup query
            ' runs on oDataConnection; Finally closes it again.
            oDataConnection.Open()
            'Carico tutti i value list del datagrid
            Call CaricaC1DataGrid_ValueList()

            ' iID = -1 means a new patient: the view comes from oDataTable and Nuovo runs.
            ' Otherwise the view behind the current row is used, and an empty view also falls back
            ' to Nuovo instead of VaiA.
            If iID = -1 Then
                oDataView = oDataTable.DefaultView
                Me.Nuovo()
            Else
                oDataView = CType(cm.List(dgr.Row), DataRowView).DataView
                If oDataView.Count > 0 Then
                    Me.VaiA(dgr.Row)
                Else
                    Me.Nuovo()
                End If
            End If

        Catch ex As Exception
            ' Any error is only shown to the user and not rethrown, so the form stays open in
            ' whatever state it reached.
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Questa Funzione contiene il codice necesasrio al caricamento della lista dei 
    ''' lookup table per la gestione delle liste di valori nella griglia
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub CaricaC1DataGrid_ValueList()

        'carico il datatable della lookub table...
        dtComuni.dtLTPrimariato = dtComuni.SetLookUpTableDB(oDataConnection, dtComuni.sSQLLTPrimariato)
        ' Each lookup result is kept in the shared dtComuni fields before copies are made for the
        ' grids.
        dtComuni.dtLTRegime = dtComuni.SetLookUpTableDB(oDataConnection, dtComuni.sSQLLTRegime)
        dtComuni.dtLTTipoRichiesta = dtComuni.SetLookUpTableDB(oDataConnection, dtComuni.sSQLLTTipoRichiesta)

        'Copio il datatable nel value list del datagrid
        ' per le pagine
        Dim dtLKPrimariato As New DataTable
        ' Each grid column gets its own copy of the lookup table, filled by CopyLookUpTable from
        ' the shared dtComuni table.
        Dim dtLKRegime As New DataTable
        Dim dtLKTipoRichiesta As New DataTable
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTPrimariato, dtLKPrimariato, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTRegime, dtLKRegime, True, False)
        Call ModLoadLookUpTable.CopyLookUpTable(dtComuni.dtLTTipoRichiesta, dtLKTipoRichiesta, True, False)

        ' Carica il V.L. nella griglia
        Call CaricaC1DataGridDaDataTable("Primariato", dtLKPrimariato, dgrRicoveri)
        Call CaricaC1DataGridDaDataTable("Regime", dtLKRegime, dgrRicoveri)
        Call CaricaC1DataGridDaDataTable("Tipo richiesta", dtLKTipoRichiesta, dgrRichieste)
    End Sub

#End Region

#Region " Procedure di gestione dati "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Carica sia il datatable che il dataset collegato ai DatagGrid.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub CaricaDataSet()
        ' Only the folder level is started here, because CaricaDataSet_Cartelle loads admissions
        ' and requests in turn.
        Call CaricaDataSet_Cartelle()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Carica il dataset del datagrid Cartelle.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub CaricaDataSet_Cartelle()
        Dim iBookmark As Integer

        ' Ending any cell edit first keeps a pending edit from being applied to rows that the
        ' reload replaces.
        Me.dgrCartelle.EditActive = False

        ' iID = 0 means there is no patient: all three grids are cleared and no query runs.
        If iID <> 0 Then
            ' The first select parameter filters folders by patient ID.
            Me.daPaziente_Cartella.SelectCommand.Parameters(0).Value = iID
            ModManagerDataSet.LoadDataSet(Me.daPaziente_Cartella, Me.dsPaziente_Cartella)
            Me.dgrCartelle.SelectedRows.Clear()
            ' The selection is reset to the grid's current bookmark after the fill, so the first
            ' selected row becomes the current record.
            Me.dgrCartelle.SelectedRows.Add(Me.dgrCartelle.Bookmark)
            ' An empty result leaves Bookmark below 0, so the Else branch runs; for example, a
            ' patient with no folders gets iIDCartella, iIDRicovero and iIDRichiesta set to 0 and
            ' both child grids emptied.
            If Me.dgrCartelle.SelectedRows.Count > 0 AndAlso Me.dgrCartelle.Bookmark >= 0 Then
                iBookmark = Me.dgrCartelle.SelectedRows.Item(0)
                ' The selected folder's ID column becomes the key for the admissions query.
                iIDCartella = CInt(Me.dgrCartelle(iBookmark, "ID"))
                'carico i dati nel dataset dei ricoveri relativi alla cartella.
                Call CaricaDataSet_Ricoveri(iIDCartella)
            Else
                ' Zero IDs mark that nothing is selected at this level or below.
                iIDCartella = 0
                iIDRicovero = 0
                iIDRichiesta = 0
                Me.dgrRicoveri.Splits(0).Rows.Clear()
                Me.dgrRichieste.Splits(0).Rows.Clear()
            End If
        Else
            Me.dgrCartelle.Splits(0).Rows.Clear()
            Me.dgrRicoveri.Splits(0).Rows.Clear()
            Me.dgrRichieste.Splits(0).Rows.Clear()
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Carica il dataset del datagrid Ricoveri.
    ''' </summary>
    ''' <param name="iIDCartella"></param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub CaricaDataSet_Ricoveri(ByVal iIDCartella As Integer)
        Dim iBookmark As Integer

        ' Ending the edit here has the same purpose as in CaricaDataSet_Cartelle, this time for
        ' the admissions grid.
        Me.dgrRicoveri.EditActive = False

        ' The first select parameter filters admissions by the folder ID passed in.
        Me.daPaziente_Ricovero.SelectCommand.Parameters(0).Value = iIDCartella
        ModManagerDataSet.LoadDataSet(Me.daPaziente_Ricovero, Me.dsPaziente_Ricovero)
        Me.dgrRicoveri.SelectedRows.Clear()
        Me.dgrRicoveri.SelectedRows.Add(Me.dgrRicoveri.Bookmark)
        ' When no admission row exists, the request level is reset instead of queried.
        If Me.dgrRicoveri.SelectedRows.Count > 0 AndAlso Me.dgrRicoveri.Bookmark >= 0 Then
            iBookmark = Me.dgrRicoveri.SelectedRows.Item(0)
            iIDRicovero = CInt(Me.dgrRicoveri(iBookmark, "ID"))
            'carico i dati nel dataset della richiesta relativa al ricovero.
            Call CaricaDataSet_Richieste(iIDRicovero)
        Else
            iIDRicovero = 0
            iIDRichiesta = 0
            Me.dgrRichieste.Splits(0).Rows.Clear()
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Carica il dataset del datagrid Richieste.
    ''' </summary>
    ''' <param name="iIDRicovero"></param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub CaricaDataSet_Richieste(ByVal iIDRicovero As Integer)
        Dim iBookmark As Integer

        Me.dgrRichieste.EditActive = False

        ' The first select parameter filters requests by admission ID; this is the last level, so
        ' only iIDRichiesta is set.
        Me.daPaziente_Richiesta.SelectCommand.Parameters(0).Value = iIDRicovero
        ModManagerDataSet.LoadDataSet(Me.daPaziente_Richiesta, Me.dsPaziente_Richiesta)
        Me.dgrRichieste.SelectedRows.Clear()
        Me.dgrRichieste.SelectedRows.Add(Me.dgrRichieste.Bookmark)
        If Me.dgrRichieste.SelectedRows.Count > 0 AndAlso Me.dgrRichieste.Bookmark >= 0 Then
            iBookmark = Me.dgrRichieste.SelectedRows.Item(0)
            iIDRichiesta = CInt(Me.dgrRichieste(iBookmark, "ID"))
        Else
            iIDRichiesta = 0
        End If
    End Sub
#End Region

#Region "Gestione Abilitazione Controlli"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Routine di abilitazione dei controlli
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub AbilitaBtnToolBar()

        ' In "Visione" mode the new, edit and delete buttons and the navigation buttons are on. In
        ' "Nuovo" or "Modifica" mode only Annulla and Registra are on. Any other value of
        ' sModalitaForm disables all of them.
        Me.RibbonButton_HomeAzione_Nuovo.Enabled = (sModalitaForm = "Visione")
        Me.RibbonButton_HomeAzione_Modifica.Enabled = (sModalitaForm = "Visione")
        Me.RibbonButton_HomeAzione_Annulla.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        Me.RibbonButton_HomeAzione_Cancella.Enabled = (sModalitaForm = "Visione")

        Me.RibbonButton_HomeAzione_Registra.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")

        Me.RibbonButton_HomeSpostamento_Inizio.Enabled = (sModalitaForm = "Visione")
        Me.RibbonButton_HomeSpostamento_Fine.Enabled = (sModalitaForm = "Visione")
        Me.RibbonButton_HomeSpostamento_Indietro.Enabled = (sModalitaForm = "Visione")
        Me.RibbonButton_HomeSpostamento_Avanti.Enabled = (sModalitaForm = "Visione")
        Return
    End Sub
#End Region

End Class
