Public Class MDIPrincipale

    ''' <summary>
    ''' The steps run in order: oMDIPrincipale and oDBDataSource are assigned first because the
    ''' ribbon handlers use them, and the permissions are read after both configuration files.
    ''' </summary>
    Private Sub MDIPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Istanzio una variabile pubblica alla propria Istanza
        oMDIPrincipale = Me

        'Istanzio una variabile pubblica che contiene l'oggetto DBDataSourec
        'sarà usato in tutta l'applicazione client come riferimento per
        'accedere ai dati
        oDBDataSource = New DBDataSource

        'Setto la connectionstring
        oDBDataSource.dcDBArchCartelle.ConnectionString = sConnectionStringDBServer

        'Legge il file di configurazione del singolo utente (client)
        Call ConfiguazioneClient()

        'Legge il file di configurazione delle variabili globali
        Call ConfiguazioneVariabiliGlobali()

        'Legge le autorizzazioni dell'utente attivo
        Call Autorizzazioni_Utente()

        'Istanzio la connessione verso il file dati collegato all'applicazione
        Dim oOleDbConnection As New OleDb.OleDbConnection

        'Setto la stringa di connessione
        oOleDbConnection.ConnectionString = sConnectionStringDBServer

        'Istanzio un blocco try/catch che tenta di aprire la connesione e gestisce gli eventuali errori
        Try
            ' Open sits inside the Try, so a failure only shows a message and the Finally still
            ' closes the connection.
            oOleDbConnection.Open()

            'Istanzio un oggetto DataTableComuni fornendo come argomento al costruttore l'oggetto OleDbConnection
            'Questo oggetto deve essere istanziato solo la prima volta che viene aperta la APP
            'lDataTableComuniCaricati conterra' uno stato false prima di istanziare questo oggetto
            'e true dopo l'Istanza. Il source di questo oggetto e della sua proprieta e' ModVarGlobali.vb
            If lDataTableComuniCaricati = False Then dtComuni = New DataTableComuni(oOleDbConnection)

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            'Chiudo la connessione
            oOleDbConnection.Close()


        End Try

    End Sub

    Private Sub RibbonMenu_Enable()

        ' This only hides the group; the import handler checks bAmministratore again.
        RibbonGroup_StrumentiDatabase.Visible = bAmministratore

    End Sub

    Private Sub RibbonButton_Archivio_Pazienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_Archivio_Pazienti.Click

        Dim oFrmPaziente_Elenco As New FrmPaziente_Elenco
        ' ShowDialog opens the list as a modal window, not as an MDI child of this container.
        oFrmPaziente_Elenco.ShowDialog()

    End Sub

    Private Sub RibbonButton_Archivio_Richieste_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton_Archivio_Richieste.Click

        Dim oFrmRichiesta_Elenco As New FrmRichiesta_Elenco
        oFrmRichiesta_Elenco.ShowDialog()

    End Sub

    Private Sub RibbonButton_ArchivioAltro_Riferimenti_Personale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_ArchivioAltro_Riferimenti_Personale.Click

        Dim oFrmPersonale_Elenco As New FrmPersonale_Elenco
        oFrmPersonale_Elenco.ShowDialog()

    End Sub

    ''' <summary>
    ''' The code tables live in dtComuni, which the Load handler creates only when the archive opens;
    ''' without it the user is told and False is returned.
    ''' </summary>
    Private Function ArchivioDisponibile() As Boolean
        If dtComuni Is Nothing Then
            MessageBox.Show("Archivio non disponibile.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub RibbonButton_ArchivioAltro_Riferimenti_LookUpTable_Primariati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati.Click

        If Not ArchivioDisponibile() Then Exit Sub
        Dim oDsLTPrimariato As New dsLTPrimariato
        Dim oFrm As New FrmLookUpTable

        oFrm.Text = "Primariati"
        oFrm.sModalitaForm = "Visione"
        oFrm.oDataConnection = oDBDataSource.dcDBArchCartelle
        oFrm.oDataAdapter = oDBDataSource.daLTPrimariato
        oFrm.oDataSet = oDsLTPrimariato
        oFrm.oDataTable = oDsLTPrimariato.LTPrimariato
        oFrm.sTabella = oDsLTPrimariato.LTPrimariato.TableName
        ' The lookup handlers read dtComuni, which is created only in the Load handler.
        oFrm.dtComune = dtComuni.dtLTPrimariato
        oFrm.dtComuneSQL = dtComuni.sSQLLTPrimariato
        oFrm.aSQLDelete = dtComuni.aSQLLTPrimariatoDelete
        ' The owner is the main form, so the dialog stays above it.
        oFrm.ShowDialog(oMDIPrincipale)
        ' The dialog may replace the shared table, so it is written back for later forms to see
        ' the current contents.
        dtComuni.dtLTPrimariato = oFrm.dtComune

    End Sub

    Private Sub RibbonButton_ArchivioAltro_Riferimenti_LookUpTable_Regimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi.Click

        If Not ArchivioDisponibile() Then Exit Sub
        Dim oDsLTRegime As New dsLTRegime
        Dim oFrm As New FrmLookUpTable

        oFrm.Text = "Regimi"
        oFrm.sModalitaForm = "Visione"
        oFrm.oDataConnection = oDBDataSource.dcDBArchCartelle
        oFrm.oDataAdapter = oDBDataSource.daLTRegime
        oFrm.oDataSet = oDsLTRegime
        oFrm.oDataTable = oDsLTRegime.LTRegime
        oFrm.sTabella = oDsLTRegime.LTRegime.TableName
        oFrm.dtComune = dtComuni.dtLTRegime
        oFrm.dtComuneSQL = dtComuni.sSQLLTRegime
        oFrm.aSQLDelete = dtComuni.aSQLLTRegimeDelete
        oFrm.ShowDialog(oMDIPrincipale)
        ' This write-back follows the same rule as Primariati, so the shared table stays current.
        dtComuni.dtLTRegime = oFrm.dtComune

    End Sub

    Private Sub RibbonButton_ArchivioAltro_Riferimenti_LookUpTable_TipoRichieste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste.Click

        If Not ArchivioDisponibile() Then Exit Sub
        Dim oDsLTTipoRichiesta As New dsLTTipoRichiesta
        Dim oFrm As New FrmLookUpTable

        oFrm.Text = "Tipo richiesta"
        oFrm.sModalitaForm = "Visione"
        oFrm.oDataConnection = oDBDataSource.dcDBArchCartelle
        oFrm.oDataAdapter = oDBDataSource.daLTTipoRichiesta
        oFrm.oDataSet = oDsLTTipoRichiesta
        oFrm.oDataTable = oDsLTTipoRichiesta.LTTipoRichiesta
        oFrm.sTabella = oDsLTTipoRichiesta.LTTipoRichiesta.TableName
        oFrm.dtComune = dtComuni.dtLTTipoRichiesta
        oFrm.dtComuneSQL = dtComuni.sSQLLTTipoRichiesta
        oFrm.aSQLDelete = dtComuni.aSQLLTTipoRichiestaDelete
        oFrm.ShowDialog(oMDIPrincipale)
        ' This write-back follows the same rule as Primariati, so the shared table stays current.
        dtComuni.dtLTTipoRichiesta = oFrm.dtComune

    End Sub

    Private Sub RibbonButton_StrumentiDatabase_ImportazioneDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_StrumentiDatabase_ImportazioneDB.Click

        'Eseguo l'importazione del DB storico solo se l'utente ha sufficienti autorizzazioni
        If bAmministratore = True Then
            'Eseguo la routine
            Call ImportazioneDBStorico()
        Else
            ' This check is repeated here because the import must not run for a non-administrator
            ' even if the button is reached.
            MessageBox.Show("L'utente non ha le autorizzazioni necessarie per effettuare tale operazione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub RibbonButton_StrumentiPassword_Cambia_PasswordUtente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_StrumentiPassword_Cambia_PasswordUtente.Click

        Dim oFrm As New FrmPassword_Change
        oFrm.sTipoPassword = "Utente"
        oFrm.ShowDialog(oMDIPrincipale)


    End Sub

    Private Sub RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva.Click

        'Istanzio l'oggetto
        Dim oHashHelper As New HashHelper

        'Creo un'array di byte
        Dim aByteSalt() As Byte

        'Converto sUser_PasswordSalt dal formato Base64 alla sua rappresentazione binaria originale
        aByteSalt = System.Convert.FromBase64String(sUser_PasswordSalt)

        'Controllo che l'utente possieda una password dispositiva
        If sUser_PasswordDispositiva <> "" Then
            'Visualizzo il form per la modifica della Password dispositiva
            Dim oFrm As New FrmPassword_Change
            oFrm.sTipoPassword = "Dispositiva"
            oFrm.ShowDialog(oMDIPrincipale)
        Else
            MessageBox.Show("Operazione non consentita. L'utente non possiede una password dispositiva.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub RibbonButton_SistemaUtenteAttivo_Cambia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_SistemaUtenteAttivo_Cambia.Click

        Dim oFrmLogin As New FrmLogin2
        oFrmLogin.ShowDialog()
        ' OK re-reads the permissions and the status label for the new user. Abort closes the
        ' application. Any other result keeps the current user unchanged.
        If oFrmLogin.DialogResult = Windows.Forms.DialogResult.OK Then
            Call Autorizzazioni_Utente()
        ElseIf oFrmLogin.DialogResult = Windows.Forms.DialogResult.Abort Then
            Application.Exit()
        End If

    End Sub

    Private Sub RibbonButton_SistemaApplicazione_Aiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_SistemaApplicazione_Aiuto.Click

    End Sub

    Private Sub RibbonButton_SistemaApplicazione_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_SistemaApplicazione_Chiudi.Click

        ' This ends the message loop for every open form, not just this window.
        Application.Exit()

    End Sub

    ''' <summary>
    ''' If DBClient.mdb does not exist, the SMTP values keep whatever they held before.
    ''' </summary>
    Private Sub ConfiguazioneClient()

        'Istanzio una connessione verso il database del client
        'Tale DB dovrà contenere le configurazioni client
        If System.IO.File.Exists(sDriveLocale & sPathLocale & "\Database\DBClient.mdb") Then


            'Ok il DB client esiste procedo con la connessione al DB e la lettura dei dati di configurazione client

            'Istanzio la connessione verso il file dati collegato all'applicazione
            Dim oOleDbConnection As New OleDb.OleDbConnection
            ' The connection is opened before the Try, so an error while opening it is not caught
            ' here and propagates out of the Load handler.
            oOleDbConnection.ConnectionString = sConnectionStringDBClient
            oOleDbConnection.Open()

            'Tento di assegnare alle variabili pubbliche i valori delle configurazioni
            'lette dal DB client
            Try
                ' If reading the first key throws, the second one is not read.
                sSMTP_Server = ClientConfig_DetValore(oOleDbConnection, "SMTP_Server")
                sSMTP_ServerPort = ClientConfig_DetValore(oOleDbConnection, "SMTP_ServerPort")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                'Chiudo la connessione con il DB client
                oOleDbConnection.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' If DBConfig.mdb does not exist, the header variables keep whatever they held before.
    ''' </summary>
    Private Sub ConfiguazioneVariabiliGlobali()

        If System.IO.File.Exists(sDriveServer & sPathServer & "\DBConfig.mdb") Then

            'Istanzio la connessione verso il file dati collegato all'applicazione
            Dim oOleDbConnection As New OleDb.OleDbConnection
            oOleDbConnection.ConnectionString = sConnectionStringDBConfig
            oOleDbConnection.Open()

            'Tento di assegnare alle variabili pubbliche i valori delle configurazioni
            'presenti nel DB
            Try
                ' The three keys are read in order, and an exception stops the rest.
                sCliente_IntestazioneR1 = ClientConfig_DetValore(oOleDbConnection, "CLIENTE_IntestazioneR1")
                sCliente_IntestazioneR2 = ClientConfig_DetValore(oOleDbConnection, "CLIENTE_IntestazioneR2")
                sCliente_IntestazioneR3 = ClientConfig_DetValore(oOleDbConnection, "CLIENTE_IntestazioneR3")

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                'Chiudo la connessione 
                oOleDbConnection.Close()
            End Try

        End If


    End Sub

    ''' <summary>
    ''' A user counts as administrator only when all five low bits of iUser_Ruolo are set: 31 or 63
    ''' gives True, 15 or 30 gives False.
    ''' </summary>
    Private Sub Autorizzazioni_Utente()

        'Abilito o meno alcune funzionalità del programma sulla base dell'utente connesso
        'menu Amministratorre abilitato?
        bAmministratore = ((iUser_Ruolo And Personale_RuoloOrganoDirettivo.Amministratore) = Personale_RuoloOrganoDirettivo.Amministratore)

        ' This must run after bAmministratore is recomputed, or the Database group keeps the
        ' previous user's visibility.
        RibbonMenu_Enable()

        'Aggiorno il label contenente il nominativo dell'utente attivo
        StatuBar_RibbonLabelUtente.Text = "Utente connesso: " & My.User.CurrentPrincipal.Identity.Name

    End Sub


End Class
