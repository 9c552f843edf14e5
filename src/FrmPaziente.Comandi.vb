Partial Public Class FrmPaziente
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Funzioni di utilita"


    ''' <summary>
    ''' Fields are editable only in "Nuovo" and "Modifica". Any other mode, including "Visione",
    ''' leaves them read-only. The mode must match these literals exactly.
    ''' </summary>
    Private Sub AbilitaControlli(ByVal i As Integer)
        editCognome.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editNome.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        cbSesso.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        deditDataNascita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editComuneNascita.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editIndirizzo.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editCAP.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editCitta.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editProvincia.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editTelefono1.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editTelefono2.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editTelefono3.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editFax.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editCellulare1.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editEmail.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
    End Sub

    ''' <summary>
    ''' Copies row i of cm into the fields and the form-level state. Null text columns become empty
    ''' strings, and a null Sesso shows "F". A null DataCreate becomes the current time, which is
    ''' then saved as the creation date on the next edit.
    ''' </summary>
    Private Sub InizializzaCampi(ByVal i As Integer)
        oDataRowView = cm.List(i)
        iIDUsersCreate = oDataRowView("IDUsersCreate")
        If Not oDataRowView("DataCreate") Is DBNull.Value Then
            dDataCreate = oDataRowView("DataCreate")
        Else
            dDataCreate = Now
        End If
        iID = oDataRowView("ID")
        editCognome.Text = IIf(oDataRowView("Cognome") Is DBNull.Value, "", oDataRowView("Cognome"))
        editNome.Text = IIf(oDataRowView("Nome") Is DBNull.Value, "", oDataRowView("Nome"))
        cbSesso.SelectedItem = IIf(oDataRowView("Sesso") Is DBNull.Value, "F", oDataRowView("Sesso"))
        ' DataNascita keeps DBNull, so a missing birth date stays empty instead of receiving a
        ' value.
        deditDataNascita.Value = IIf(oDataRowView("DataNascita") Is DBNull.Value, DBNull.Value, oDataRowView("DataNascita"))
        editComuneNascita.Text = IIf(oDataRowView("ComuneNascita") Is DBNull.Value, "", oDataRowView("ComuneNascita"))
        editIndirizzo.Text = IIf(oDataRowView("Indirizzo") Is DBNull.Value, "", oDataRowView("Indirizzo"))
        editCAP.Text = IIf(oDataRowView("CAP") Is DBNull.Value, "", oDataRowView("CAP"))
        editCitta.Text = IIf(oDataRowView("Citta") Is DBNull.Value, "", oDataRowView("Citta"))
        editProvincia.Text = IIf(oDataRowView("Provincia") Is DBNull.Value, "", oDataRowView("Provincia"))
        editTelefono1.Text = IIf(oDataRowView("Telefono1") Is DBNull.Value, "", oDataRowView("Telefono1"))
        editTelefono2.Text = IIf(oDataRowView("Telefono2") Is DBNull.Value, "", oDataRowView("Telefono2"))
        editTelefono3.Text = IIf(oDataRowView("Telefono3") Is DBNull.Value, "", oDataRowView("Telefono3"))
        editFax.Text = IIf(oDataRowView("Fax") Is DBNull.Value, "", oDataRowView("Fax"))
        editEmail.Text = IIf(oDataRowView("EMail") Is DBNull.Value, "", oDataRowView("EMail"))
        editCellulare1.Text = IIf(oDataRowView("Cellulare1") Is DBNull.Value, "", oDataRowView("Cellulare1"))
        ' Runs last, after iID and all fields hold the values of row i.
        CaricaDataSet()
    End Sub


    ''' <summary>
    ''' Defaults for a new record. The current user becomes the creator, and iID is 0 until the
    ''' insert returns the real key. The address fields are preset to CAP "00100", "Roma" and "RM".
    ''' </summary>
    Private Sub BlankCampi()
        iIDUsersCreate = iUser_ID
        dDataCreate = Now
        iID = 0
        editCognome.Text = ""
        editNome.Text = ""
        cbSesso.SelectedItem = "F"
        deditDataNascita.Value = DBNull.Value
        editComuneNascita.Text = ""
        editIndirizzo.Text = ""
        editCAP.Text = "00100"
        editCitta.Text = "Roma"
        editProvincia.Text = "RM"
        editTelefono1.Text = ""
        editTelefono2.Text = ""
        editTelefono3.Text = ""
        editFax.Text = ""
        editEmail.Text = ""
        editCellulare1.Text = ""
    End Sub


    Private Function AggiornaCampi(ByVal i As Integer) As DataRowView
        If sModalitaForm = "Nuovo" Then
            ' This local hides the form-level oDataRowView. In "Nuovo" mode the form field keeps
            ' pointing at the previously shown row, and only the returned row refers to the new
            ' record.
            Dim oDataRowView As DataRowView
            oDataRowView = oDataView.AddNew()
            oDataRowView("Cognome") = editCognome.Text
            oDataRowView("Nome") = editNome.Text
            oDataRowView("Sesso") = cbSesso.SelectedItem
            oDataRowView("DataNascita") = deditDataNascita.Value
            oDataRowView("ComuneNascita") = editComuneNascita.Text
            oDataRowView("Indirizzo") = editIndirizzo.Text
            oDataRowView("CAP") = editCAP.Text
            oDataRowView("Citta") = editCitta.Text
            oDataRowView("Provincia") = editProvincia.Text
            oDataRowView("Telefono1") = editTelefono1.Text
            oDataRowView("Telefono2") = editTelefono2.Text
            oDataRowView("Telefono3") = editTelefono3.Text
            oDataRowView("Fax") = editFax.Text
            oDataRowView("EMail") = editEmail.Text
            oDataRowView("Cellulare1") = editCellulare1.Text
            ' Both branches clear the lock fields, so the row is stored unlocked after every save.
            oDataRowView("Lock_IDUsers") = 0
            oDataRowView("Lock_DateTime") = DBNull.Value
            oDataRowView("IDUsersCreate") = iIDUsersCreate
            ' A new record gets the current time as its creation date. An edited one keeps
            ' dDataCreate, which InizializzaCampi sets to Now when the stored DataCreate is null.
            oDataRowView("DataCreate") = Now
            ' IDUsers and DataUM record who saved last and when, in both branches.
            oDataRowView("IDUsers") = iUser_ID
            oDataRowView("DataUM") = Now
            oDataRowView.EndEdit()
            Return oDataRowView
        Else
            ' The edit branch works on the form-level row set by InizializzaCampi. BeginEdit and
            ' EndEdit wrap all field assignments as one edit of that row.
            oDataRowView.BeginEdit()
            oDataRowView("Cognome") = editCognome.Text
            oDataRowView("Nome") = editNome.Text
            oDataRowView("Sesso") = cbSesso.SelectedItem
            oDataRowView("DataNascita") = deditDataNascita.Value
            oDataRowView("ComuneNascita") = editComuneNascita.Text
            oDataRowView("Indirizzo") = editIndirizzo.Text
            oDataRowView("CAP") = editCAP.Text
            oDataRowView("Citta") = editCitta.Text
            oDataRowView("Provincia") = editProvincia.Text
            oDataRowView("Telefono1") = editTelefono1.Text
            oDataRowView("Telefono2") = editTelefono2.Text
            oDataRowView("Telefono3") = editTelefono3.Text
            oDataRowView("Fax") = editFax.Text
            oDataRowView("EMail") = editEmail.Text
            oDataRowView("Cellulare1") = editCellulare1.Text
            oDataRowView("Lock_IDUsers") = 0
            oDataRowView("Lock_DateTime") = DBNull.Value
            oDataRowView("IDUsersCreate") = iIDUsersCreate
            oDataRowView("DataCreate") = dDataCreate
            oDataRowView("IDUsers") = iUser_ID
            oDataRowView("DataUM") = Now
            oDataRowView.EndEdit()
            Return oDataRowView
        End If
    End Function

#End Region

#Region "Gestione menu"

#Region "Home"

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeAzione_Nuovo
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeAzione_Nuovo
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeAzione_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeAzione_Nuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeAzione_Modifica
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeAzione_Modifica
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeAzione_Modifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeAzione_Modifica.Click
        Modifica()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeAzione_Annulla
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeAzione_Annulla
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeAzione_Annulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeAzione_Annulla.Click
        Annulla()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeAzione_Registra
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeAzione_Registra
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeAzione_Registra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeAzione_Registra.Click
        ' Registra runs only when CtrlValiditaForm returns True. Otherwise the form stays in its
        ' current mode with the entered values.
        If CtrlValiditaForm() Then Registra()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeAzione_Cancella
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeAzione_Cancella
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeAzione_Cancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeAzione_Cancella.Click
        Cancella()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeSpostamento_Inizio
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeSpostamento_Inizio
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeSpostamento_Inizio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeSpostamento_Inizio.Click
        Inizio()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeSpostamento_Fine
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeSpostamento_Fine
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeSpostamento_Fine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeSpostamento_Fine.Click
        Ultimo()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeSpostamento_Indietro
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeSpostamento_Indietro
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeSpostamento_Indietro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeSpostamento_Indietro.Click
        Indietro()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeSpostamento_Avanti
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeSpostamento_Avanti
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeSpostamento_Avanti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeSpostamento_Avanti.Click
        Avanti()
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeStampa_Anteprima
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeStampa_Anteprima
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeStampa_Anteprima.Click
        Stampa(False)
    End Sub

    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeStampa_Stampa
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeStampa_Stampa
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    RibbonButton_HomeStampa_Stampa.Click
        Stampa(True)
    End Sub

#End Region

#Region "Finestra"
    ''' <summary>
    ''' Gestione dell'oggetto Toolbar --> RibbonButton_HomeFinestra_Chiudi
    ''' Questa routine gestisce l'event Click dell'oggetto RibbonButton_HomeFinestra_Chiudi
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 10/07/2014	Creato
    ''' </history>
    Private Sub RibbonButton_HomeDocumento_Chiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Me.Close()
    End Sub
#End Region

#End Region

#Region "Gestione oggetti ToolBar"

    ''' <summary>
    ''' With records present, the lock on iID is released and the fields are reloaded from the
    ''' current grid row, which discards unsaved changes. With no records there is nothing to show,
    ''' so the form stays in new-record mode. Coming from "Nuovo", iID is 0 when the unlock is
    ''' called.
    ''' </summary>
    Private Sub Annulla()
        If oDataView.Count > 0 Then
            ModSQL_DML.spUnLockRow(ModSQL_DDL.SQLDef_spUnLockRow(oDataConnection, sTabellaReLoad), iID)
            Visione()
        Else
            Nuovo()
        End If
    End Sub

    Private Sub Cancella()
        ' Counter for the reference checks. It starts at 0, the Integer default.
        Dim i As Integer

        ' Creating, editing and deleting all require iUser_Autorizzazione. Viewing and moving
        ' between records do not.
        If iUser_Autorizzazione Then
            Dim dres As DialogResult = MessageBox.Show("Sei sicuro di voler Cancellare la scheda?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            If dres = Windows.Forms.DialogResult.Yes Then
                If oDataTable.Rows.Count > 0 Then
                    Dim bFound As Boolean = False

                    ' Each entry is a query template. Every "?" is replaced by the record ID. The
                    ' first query that reports the ID as used stops the scan, and the deletion is
                    ' refused. With an empty list the record is deleted without any check.
                    Dim aSQL As ArrayList = ModVarGlobali.dtComuni.aSQLPazienteDelete
                    Do While i < aSQL.Count
                        Dim sSQL As String = aSQL(i)
                        sSQL = DirectCast(aSQL(i), String).Replace("?", iID)
                        If ModFunzioniUtiliDB.CodiceUtilizzato(oDataConnection, sSQL) Then
                            bFound = True
                            Exit Do
                        End If
                        i += 1
                    Loop

                    Try
                        If Not bFound Then
                            ' The row is removed from the view first and then from the database
                            ' through Table_Delete using iID.
                            oDataRowView.Delete()
                            Table_Delete(oDataConnection, oDataAdapter, iID)
                            bEffettuataModifica = True
                            ' After a delete the first record is shown. When none remain, the form
                            ' closes.
                            If oDataView.Count > 0 Then
                                Inizio()
                            Else
                                Me.Close()
                            End If
                        Else
                            MessageBox.Show("Paziente con riferimento in altre tabelle. Cancellazione negata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If

            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Nuovo()
        Try
            If iUser_Autorizzazione Then
                BlankCampi()
                sModalitaForm = "Nuovo"
                AbilitaBtnToolBar()
                AbilitaControlli(-1)
                ' No grid row exists yet for the new record, so the position box still shows the
                ' current grid row.
                AggiornaPosizione()
                editCognome.Focus()
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
    End Sub

    Private Sub Modifica()
        If iUser_Autorizzazione Then
            ' The row is locked first, and only then is spDataRowView_ReLoad called for the same
            ' iID. If the lock is refused, spWhoLockRow is asked who holds it and nothing is
            ' loaded.
            If spLockRow(SQLDef_spLockRow(oDataConnection, sTabellaReLoad), iID, iUser_ID) Then
                If spDataRowView_ReLoad(oDataConnection, sTabellaReLoad, iID, oDataRowView) Then
                    sModalitaForm = "Modifica"
                    AbilitaBtnToolBar()
                    AbilitaControlli(dgr.Row)
                    InizializzaCampi(dgr.Row)
                    editCognome.Focus()
                Else
                    spUnLockRow(SQLDef_spUnLockRow(oDataConnection, sTabellaReLoad), iID)
                    MessageBox.Show("Errore nel caricamento dei dati", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim sLockUser As String = spWhoLockRow(SQLDef_spWhoLockRow(oDataConnection, sTabellaReLoad), iID)
                MessageBox.Show("La scheda è bloccata da " + sLockUser, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Visione()
        sModalitaForm = "Visione"
        AbilitaBtnToolBar()
        AbilitaControlli(dgr.Row)
        InizializzaCampi(dgr.Row)
        AggiornaPosizione()
    End Sub

    Private Sub Registra()
        Dim drv As DataRowView
        Dim iCurrentRowNumber As Integer
        Dim SavedsModalitaForm As String

        ' The connection is opened outside the Try and closed only in Finally, so the insert, the
        ' identity query and the unlock all run in one session.
        oDataConnection.Open()
        SavedsModalitaForm = sModalitaForm
        Try
            ' Set before the save is attempted, so it stays True even when the insert or update
            ' throws.
            bEffettuataModifica = True
            iCurrentRowNumber = dgr.Row
            drv = AggiornaCampi(dgr.Row)
            If sModalitaForm = "Nuovo" Then
                Table_Insert(oDataConnection, oDataAdapter, drv)
                ' @@IDENTITY is read on the same open connection right after the insert, because
                ' it returns the last identity generated in that session. Closing the connection
                ' or running another insert in between would give the wrong key or none.
                dcmdCommand = New OleDb.OleDbCommand("SELECT @@IDENTITY", oDataConnection)
                iID = CInt(dcmdCommand.ExecuteScalar())
                ' The new key is written back into the view row so that CercaID below can find the
                ' record in the grid by ID.
                drv("ID") = iID
            Else
                ' On edit the grid is moved onto the record before the update. This goes through
                ' VaiA and Visione, so the form is already in "Visione" mode when Table_Update
                ' runs, while drv still holds the values copied from the fields.
                Call CercaID(iID)
                Table_Update(oDataConnection, oDataAdapter, drv)
            End If
            ' Reached only when the save did not throw. An exception jumps to the Catch and skips
            ' this unlock.
            spUnLockRow(SQLDef_spUnLockRow(oDataConnection, sTabellaReLoad), iID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            sModalitaForm = SavedsModalitaForm
            If sModalitaForm = "Nuovo" AndAlso drv IsNot Nothing Then drv.Delete()
            AbilitaBtnToolBar()
            AbilitaControlli(dgr.Row)
            Return
        Finally
            oDataConnection.Close()

        End Try
        ' The saved record is reselected by ID rather than by the row number taken before saving.
        ' With no rows left the form goes to new-record mode.
        If oDataView.Count > 0 Then
            CercaID(iID)
        Else
            Nuovo()
        End If


    End Sub

    Private Sub Inizio()
        If (dgr IsNot Nothing) Then
            Try
                ' The selection is cleared and the new row added, so exactly one row is
                ' highlighted.
                dgr.SelectedRows.Clear()
                dgr.Row = 0
                dgr.SelectedRows.Add(dgr.Row)
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Indietro()
        If (dgr IsNot Nothing) Then
            ' Stops at the first row. Avanti stops at the last, so neither moves past the ends of
            ' the list.
            If (dgr.Row > 0) Then
                Try
                    dgr.SelectedRows.Clear()
                    dgr.Row -= 1
                    dgr.SelectedRows.Add(dgr.Row)
                    Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub Avanti()
        If (dgr IsNot Nothing) Then
            If dgr.Row < (oDataView.Count - 1) Then
                Try
                    dgr.SelectedRows.Clear()
                    dgr.Row += 1
                    dgr.SelectedRows.Add(dgr.Row)
                    Visione()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub Ultimo()
        If (dgr IsNot Nothing) Then
            Try
                dgr.SelectedRows.Clear()
                dgr.Row = oDataView.Count - 1
                dgr.SelectedRows.Add(dgr.Row)
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub VaiA(ByVal i As Integer)
        If (dgr IsNot Nothing) Then
            Try
                dgr.SelectedRows.Clear()
                dgr.Row = i
                dgr.SelectedRows.Add(dgr.Row)
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Linear scan of the first split's rows for the given ID. If none matches, rc ends equal to
    ''' the row count and the first row is shown instead. Example: with 5 rows and no match, rc
    ''' reaches 5 and is reset to 0.
    ''' </summary>
    Private Sub CercaID(ByVal iID As Integer)
        Try
            Dim rc As Integer
            rc = 0
            Do While rc < dgr.Splits(0).Rows.Count
                If dgr.Item(rc, "ID") = iID Then
                    Exit Do
                Else
                    rc = rc + 1
                End If
            Loop
            If rc >= dgr.Splits(0).Rows.Count Then
                rc = 0
            End If
            VaiA(rc)
        Catch EX As Exception
            MessageBox.Show(EX.Message)
        End Try
    End Sub

    Private Sub Stampa(ByVal bToPrint As Boolean)
    End Sub

#End Region

#Region "Gestione dei controlli nella Toolbar"

    ''' <summary>
    ''' The position is shown 1-based: grid row 0 out of 12 rows reads "1 di 12".
    ''' </summary>
    Private Sub AggiornaPosizione()
        If (Not dgr Is Nothing) Then
            ' Emptiness is tested on oDataView, while the total comes from the grid's first split.
            If oDataView.Count > 0 Then
                RibbonEditBox_HomeSpostamento_Posizione.Text = CInt(dgr.Row + 1)
                RibbonEditBox_HomeSpostamento_Posizione.Text &= " di " & CInt(dgr.Splits(0).Rows.Count)
            Else
                RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
            End If
        Else
            RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
        End If
    End Sub

#End Region

#Region "Routine comuni ai ContextMenuStrip"

    ''' <summary>
    ''' Questa routine gestisce l'event Opening dell'oggetto ContextMenuStrip.
    ''' Se l'oggetto è in modalità Visione disabilita le voci di menu per modificare i dati.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 13/11/12	Creato
    ''' </history>
    Private Sub ctmsCartelle_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmsCartelle.Opening
        ' The delete item is enabled in every mode except "Visione", so it is available while a
        ' record is being created or edited.
        tsmiCartelle_Cancella.Enabled = sModalitaForm <> "Visione"
    End Sub

    ''' <summary>
    ''' Questa routine gestisce l'event Opening dell'oggetto ContextMenuStrip.
    ''' Se l'oggetto è in modalità Visione disabilita le voci di menu per modificare i dati.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 13/11/12	Creato
    ''' </history>
    Private Sub ctmsRicoveri_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmsRicoveri.Opening
        tsmiRicoveri_Cancella.Enabled = sModalitaForm <> "Visione"
    End Sub

    ''' <summary>
    ''' Questa routine gestisce l'event Opening dell'oggetto ContextMenuStrip.
    ''' Se l'oggetto è in modalità Visione disabilita le voci di menu per modificare i dati.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 13/11/12	Creato
    ''' 18/02/15	Sistemate le voci del menu contestuale per la gestione dei campi DATA
    ''' </history>
    Private Sub ctmsRichieste_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmsRichieste.Opening
        tsmiRichieste_AnnullaData.Enabled = sModalitaForm <> "Visione"
        tsmiRichieste_Cancella.Enabled = sModalitaForm <> "Visione"
    End Sub

#End Region

#Region "Routine comuni ai menu contestuali delle cartelle"

    ''' <summary>
    ''' Questa routine gestisce l'event Click degli oggetti ToolStripMenuItem relativi al pannello delle cartelle.
    ''' Gestisce voci comuni ad uno o più ContextMenuStrip.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 13/11/12	Creato
    ''' </history>
    Private Sub tsmiCartelle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCartelle_Cancella.Click
        If sender Is tsmiCartelle_Cancella Then
            Cartelle_Cancella()
            ' The folder list is reloaded after the delete, so the grid no longer shows the
            ' removed folder.
            CaricaDataSet_Cartelle()
        End If
    End Sub

#End Region

#Region "Routine comuni ai menu contestuali dei ricoveri"

    ''' <summary>
    ''' Questa routine gestisce l'event Click degli oggetti ToolStripMenuItem relativi al pannello dei ricoveri.
    ''' Gestisce voci comuni ad uno o più ContextMenuStrip.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 13/11/12	Creato
    ''' </history>
    Private Sub tsmiRicoveri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRicoveri_Cancella.Click
        If sender Is tsmiRicoveri_Cancella Then
            Ricoveri_Cancella()
        End If
    End Sub

#End Region

#Region "Routine comuni ai menu contestuali delle richieste"

    ''' <summary>
    ''' Questa routine gestisce l'event Click degli oggetti ToolStripMenuItem relativi al pannello delle richieste.
    ''' Gestisce voci comuni ad uno o più ContextMenuStrip.
    ''' </summary>
    ''' <param name="sender">Oggetto che ha scaturito l'evento</param>
    ''' <param name="e">Informazioni riguardananti l'evento</param>
    ''' <history>
    ''' 18/02/15	Creato
    ''' </history>
    Private Sub tsmiRichieste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRichieste_StampaFoglioDelega.Click, _
        tsmiRichieste_AnnullaData_UltimataIl.Click, _
        tsmiRichieste_AnnullaData_ConsegnataIl.Click, _
        tsmiRichieste_AnnullaData_RestituitaIl.Click, _
        tsmiRichieste_AnnullaData_BollaDel.Click, _
        tsmiRichieste_Cancella.Click

        ' One handler serves all request menu items, and the action is chosen by comparing sender
        ' with each item.
        If sender Is tsmiRichieste_StampaFoglioDelega Then
            ' The name is taken from the edit boxes, so unsaved changes to surname or first name
            ' appear on the sheet.
            Dim sNomePaziente As String = editCognome.Text & " " & editNome.Text
            Richieste_ComponiFoglioDelega(sNomePaziente, dgrRichieste)
        ElseIf sender Is tsmiRichieste_AnnullaData_UltimataIl Then
            ' Each date-clearing item writes DBNull into its own column through
            ' Richieste_ImpostaData, acting on dgrRichieste.
            Richieste_ImpostaData(oDataConnection, dgrRichieste, "DataUltimata", DBNull.Value)
        ElseIf sender Is tsmiRichieste_AnnullaData_ConsegnataIl Then
            Richieste_ImpostaData(oDataConnection, dgrRichieste, "DataConsegna", DBNull.Value)
        ElseIf sender Is tsmiRichieste_AnnullaData_RestituitaIl Then
            Richieste_ImpostaData(oDataConnection, dgrRichieste, "DataRestituzione", DBNull.Value)
        ElseIf sender Is tsmiRichieste_AnnullaData_BollaDel Then
            Richieste_ImpostaData(oDataConnection, dgrRichieste, "Bolla_Data", DBNull.Value)
        ElseIf sender Is tsmiRichieste_Cancella Then
            Richieste_Cancella(oDataConnection, daPaziente_Richiesta, dsPaziente_Richiesta, dgrRichieste)
        End If
    End Sub

#End Region

End Class
