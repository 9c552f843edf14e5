''' <summary>
''' Edits a simple lookup table of ID, Codice and Descrizione rows through an OLE DB connection,
''' adapter, dataset and table that the caller assigns to the public fields. The string in
''' sModalitaForm ("Visione", "Nuovo" or "Modifica") decides which ribbon buttons and fields are
''' enabled. Ribbon clicks and grid row changes lead to navigation methods that end in Visione,
''' which copies the grid's current row into the fields. Registra writes the fields into the
''' DataTable, sends the changes with UpdateDataSet, reloads the data and reselects the saved ID.
''' Cancella first runs each query in aSQLDelete so a code still in use is not deleted, and closing
''' the form rebuilds dtComune if any save was attempted.
''' </summary>
Public Class FrmLookUpTable
    ''' <summary>
    ''' Must be assigned before the form loads, because Frm_Load sets its connection string without
    ''' checking for Nothing; the connection is opened only while loading and inside Registra.
    ''' </summary>
    Public oDataConnection As OleDb.OleDbConnection
    Public oDataAdapter As OleDb.OleDbDataAdapter
    Public oDataSet As DataSet
    ''' <summary>
    ''' Table whose rows the grid shows; every row-count test and every index passed to
    ''' InizializzaCampi and AggiornaCampi refers to it, so it should be the table that LoadDataSet
    ''' fills in oDataSet.
    ''' </summary>
    Public oDataTable As DataTable
    ''' <summary>
    ''' sTabella names the binding-context member passed to UpdateDataSet; dtComune is rebuilt from
    ''' dtComuneSQL when the form closes after a save.
    ''' </summary>
    Public sTabella As String, dtComune As DataTable, dtComuneSQL As String
    ''' <summary>
    ''' Each entry is an SQL string with a "?" placeholder that Cancella replaces with the current
    ''' ID, so "?" becomes "42" when lblIDValue shows 42.
    ''' </summary>
    Public aSQLDelete As ArrayList
    ''' <summary>
    ''' ID to reselect after a save; HandleRowUpdate overwrites it with the new identity when a row
    ''' is inserted.
    ''' </summary>
    Public iID As Integer
    ''' <summary>
    ''' AbilitaBtnToolBar, AbilitaControlli, AggiornaCampi and Frm_Closing all compare against these
    ''' exact strings.
    ''' </summary>
    Public sModalitaForm As String
    ''' <summary>
    ''' Created again in each Registra so HandleRowUpdate can read the identity on the same
    ''' connection that ran the insert.
    ''' </summary>
    Private dcmdCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Set as soon as Registra starts, even if the update then fails, and read only by Frm_Closing.
    ''' </summary>
    Private bEffettuataModifica As Boolean
    Private oFrmStato As FrmStato

#Region " Gestione Form "
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oFrmStato = New FrmStato()
        oFrmStato.Show("Attendere prego", "Inizializzazione in corso ...", "")
        ' Replaces any connection string the caller set with the global server string.
        oDataConnection.ConnectionString = sConnectionStringDBServer

        Try
            bEffettuataModifica = False
            oDataConnection.Open()
            InizializzaControlli()
            CaricaDataset()
            ' An empty table opens the form in Nuovo, so the user can enter the first record
            ' straight away.
            If oDataTable.Rows.Count > 0 Then
                Inizio()
            Else
                Nuovo()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
            ' The status window is closed and disposed even when loading throws.
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try
    End Sub
    Private Sub InizializzaControlli()
        '
        ' Popolo griglia
        '
        dgr.DataMember = oDataSet.Tables(0).TableName
        dgr.DataSource = oDataSet
        ' The grid layout is read from a fixed XML file under the local drive and path globals.
        dgr.LoadLayout(sDriveLocale & sPathLocale & "\GridLayout\GridLayout_LookUpTable.xml")
    End Sub
    ''' <summary>
    ''' Errors are only shown, so callers go on with whatever oDataTable holds afterwards.
    ''' </summary>
    Private Sub CaricaDataset()
        Try
            LoadDataSet(oDataAdapter, oDataSet)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Visione enables navigation, new, edit and delete; Nuovo and Modifica enable only cancel and
    ''' save, so an edit must be saved or abandoned before the user can move to another record.
    ''' </summary>
    Private Sub AbilitaBtnToolBar()
        RibbonButton_HomeAzione_Nuovo.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeAzione_Modifica.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeAzione_Annulla.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        RibbonButton_HomeAzione_Cancella.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeAzione_Registra.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        '
        RibbonButton_HomeSpostamento_Inizio.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeSpostamento_Fine.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeSpostamento_Indietro.Enabled = (sModalitaForm = "Visione")
        RibbonButton_HomeSpostamento_Avanti.Enabled = (sModalitaForm = "Visione")
    End Sub
    Private Sub AbilitaControlli()
        ' Fields are editable only in Nuovo or Modifica; the grid, like the move buttons, only
        ' takes clicks in Visione, since a click there reloads the fields.
        editCodice.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        editDescrizione.Enabled = (sModalitaForm = "Nuovo") Or (sModalitaForm = "Modifica")
        dgr.Enabled = (sModalitaForm = "Visione")
    End Sub
#End Region
#Region " Aggiorna Controlli "
    Private Sub InizializzaCampi(ByVal i As Integer)
        lblIDValue.Text = oDataTable.Rows(i).Item("ID")
        ' A DBNull value is shown as an empty string instead of raising a conversion error.
        editCodice.Text = IIf(oDataTable.Rows(i).Item("Codice") Is DBNull.Value, "", oDataTable.Rows(i).Item("Codice"))
        editDescrizione.Text = IIf(oDataTable.Rows(i).Item("Descrizione") Is DBNull.Value, "", oDataTable.Rows(i).Item("Descrizione"))
    End Sub
    Private Sub BlankCampi()
        lblIDValue.Text = "0"
        editCodice.Text = ""
        editDescrizione.Text = ""
    End Sub
    ''' <summary>
    ''' In Nuovo, i is ignored and a new row is appended; in Modifica, row i is changed in place; in
    ''' Visione (the delete path) nothing is written, so only the deletion is sent. Both writing
    ''' branches stamp the current user and time.
    ''' </summary>
    Private Sub AggiornaCampi(ByVal i As Integer)
        Dim newRow As DataRow
        If sModalitaForm = "Nuovo" Then
            newRow = oDataTable.NewRow
            newRow("Codice") = editCodice.Text
            newRow("Descrizione") = editDescrizione.Text
            newRow("IDUsers") = iUser_ID
            newRow("DataUM") = Now
            oDataTable.Rows.Add(newRow)
        ElseIf sModalitaForm = "Modifica" Then
            oDataTable.Rows(i).Item("Codice") = editCodice.Text
            oDataTable.Rows(i).Item("Descrizione") = editDescrizione.Text
            oDataTable.Rows(i).Item("IDUsers") = iUser_ID
            oDataTable.Rows(i).Item("DataUM") = Now
        End If
    End Sub
#End Region
#Region " Gestione ToolBar "
    Private Sub RibbonButton_HomeAzione_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Nuovo.Click
        Nuovo()
    End Sub
    Private Sub RibbonButton_HomeAzione_Modifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Modifica.Click
        Modifica()
    End Sub
    Private Sub RibbonButton_HomeAzione_Annulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Annulla.Click
        Annulla()
    End Sub
    Private Sub RibbonButton_HomeAzione_Registra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Registra.Click
        ' Saves only when validation passes; otherwise the mode stays the same and the error mark
        ' stays on the field.
        If CtrlValiditaForm() Then Registra()
    End Sub
    Private Sub RibbonButton_HomeAzione_Cancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Cancella.Click
        Cancella()
    End Sub
    Private Sub RibbonButton_HomeSpostamento_Inizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Inizio.Click
        Inizio()
    End Sub
    Private Sub RibbonButton_HomeSpostamento_Fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Fine.Click
        Ultimo()
    End Sub
    Private Sub RibbonButton_HomeSpostamento_Indietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Indietro.Click
        Indietro()
    End Sub
    Private Sub RibbonButton_HomeSpostamento_Avanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeSpostamento_Avanti.Click
        Avanti()
    End Sub
    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Anteprima.Click
        Stampa(False)
    End Sub
    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Stampa.Click
        Stampa(True)
    End Sub
    Private Sub RibbonButton_HomeDocumento_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Me.Close()
    End Sub
#End Region
#Region " Gestione Evento "
    ''' <summary>
    ''' Edits are dropped because a Nuovo row is never added to the table and Modifica values reach
    ''' it only in AggiornaCampi; the reload then ends in Visione or Nuovo.
    ''' </summary>
    Private Sub Annulla()
        '
        ' Ricarico datatable da datasource e verifico presenza rows
        '
        CaricaDataset()
        If oDataTable.Rows.Count > 0 Then
            Inizio()
        Else
            Nuovo()
        End If
    End Sub
    Private Sub Cancella()
        ' And -1 keeps every bit, so this check passes whenever iUser_Autorizzazione is nonzero.
        If CBool(iUser_Autorizzazione And -1) Then
            Dim Res As DialogResult, bFlag As Boolean, iC As Integer, sSQL As String
            Res = MessageBox.Show("Sei sicuro di voler Cancellare la Scheda?", "Attenzione", _
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If Res = Windows.Forms.DialogResult.Yes Then
                '
                ' Controllo che non ci siano Codici utilizzati
                '
                iC = 0 : bFlag = False
                ' Stops at the first query that reports the ID in use; bFlag then blocks the
                ' delete.
                For iC = 0 To aSQLDelete.Count - 1
                    sSQL = aSQLDelete(iC)
                    sSQL = DirectCast(aSQLDelete(iC), String).Replace("?", Me.lblIDValue.Text)
                    If CodiceUtilizzato(oDataConnection, sSQL) Then
                        bFlag = True : Exit For
                    End If
                Next
                If Not bFlag Then
                    '
                    ' Cancello la riga
                    '
                    If oDataTable.Rows.Count > 0 Then
                        ' Deletes the row under the grid cursor and saves at once; after the
                        ' reload the deleted ID is no longer found, so CercaID goes back to the
                        ' first row.
                        oDataTable.Rows(dgr.Row).Delete()
                        Registra()
                    End If
                Else
                    MessageBox.Show("Codice usato da altre tabelle. Cancellazione negata.", "Attenzione", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub Nuovo()
        Try
            If CBool(iUser_Autorizzazione And -1) Then
                BlankCampi()
                sModalitaForm = "Nuovo"
                AbilitaBtnToolBar()
                AbilitaControlli()
                ' The position box is refreshed from the grid's current row while the fields are
                ' blank.
                AggiornaPosizione()
                editCodice.Focus()
            Else
                MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Modifica()
        If CBool(iUser_Autorizzazione And -1) Then
            sModalitaForm = "Modifica"
            AbilitaBtnToolBar()
            AbilitaControlli()
            editCodice.Focus()
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub Visione()
        sModalitaForm = "Visione"
        AbilitaBtnToolBar()
        AbilitaControlli()
        ' The fields come from the grid's current row, so the navigation methods set dgr.Row
        ' before calling here.
        InizializzaCampi(dgr.Row)
        AggiornaPosizione()
    End Sub
    Private Sub Registra()
        '
        ' Impostazione Hanlder su Evento RowUpdated
        '
        dcmdCommand = New OleDb.OleDbCommand("SELECT @@IDENTITY", oDataConnection)
        ' The handler is attached only for this save and removed in Finally, so repeated saves
        ' never attach it twice.
        AddHandler oDataAdapter.RowUpdated, AddressOf HandleRowUpdate

        '
        ' Aggiornamento BD
        '
        Dim iSavePos As Integer, sSaveMode As String
        sSaveMode = sModalitaForm : bEffettuataModifica = True
        Try
            oDataConnection.Open()
            ' The ID is read before the update; for a new record the label still shows 0 until
            ' HandleRowUpdate replaces iID.
            iID = lblIDValue.Text
            iSavePos = dgr.Row
            AggiornaCampi(dgr.Row)
            UpdateDataSet(oDataAdapter, oDataSet, Me.BindingContext(oDataSet, sTabella))
            CaricaDataset()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            RemoveHandler oDataAdapter.RowUpdated, AddressOf HandleRowUpdate
            oDataConnection.Close()
        End Try
        ' After the reload, the saved record is found again by ID instead of by position; an empty
        ' table goes back to Nuovo.
        If oDataTable.Rows.Count > 0 Then
            CercaID(iID)
        Else
            Nuovo()
        End If
    End Sub
    Private Sub HandleRowUpdate(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        If e.Status = UpdateStatus.Continue AndAlso _
            e.StatementType = StatementType.Insert Then
            ' get the Identity column value 
            iID = CType(dcmdCommand.ExecuteScalar(), Integer)
            lblIDValue.Text = iID
        End If
    End Sub
    Private Sub Inizio()
        If Not dgr Is Nothing Then
            Try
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
        If Not dgr Is Nothing Then
            If dgr.Row > 0 Then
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
        If Not dgr Is Nothing Then
            ' Stops at the last index, Count - 1, so the cursor never moves past the final row.
            If dgr.Row < oDataTable.Rows.Count - 1 Then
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
        If Not dgr Is Nothing Then
            Try
                dgr.SelectedRows.Clear()
                ' With no rows this sets -1; any resulting exception is caught and shown.
                dgr.Row = oDataTable.Rows.Count - 1
                dgr.SelectedRows.Add(dgr.Row)
                Visione()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub
    Private Sub VaiA(ByVal i As Integer)
        If Not dgr Is Nothing Then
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
    Private Sub CercaID(ByVal iID As Integer)
        Dim r As Integer = 0
        Try
            ' Compares each grid row's ID; without a match, the For loop leaves r equal to the row
            ' count (5 rows gives r = 5), which the next line resets to 0.
            For r = 0 To dgr.Splits(0).Rows.Count - 1
                If dgr(r, "ID") = iID Then Exit For
            Next
            If r >= dgr.Splits(0).Rows.Count Then r = 0
            VaiA(r)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Stampa(ByVal bToPrint As Boolean)
        StampaElenco(dgr, Me.Text)
    End Sub
    Private Sub AggiornaPosizione()
        If Not dgr Is Nothing Then
            If oDataTable.Rows.Count > 0 Then
                ' Row index 0 in a 5-row table shows "1 di 5".
                RibbonEditBox_HomeSpostamento_Posizione.Text = dgr.Row + 1
                RibbonEditBox_HomeSpostamento_Posizione.Text &= " di " & oDataTable.Rows.Count
            Else
                RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
            End If
        Else
            RibbonEditBox_HomeSpostamento_Posizione.Text = "nessuno"
        End If
    End Sub
    Private Sub dgr_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles dgr.RowColChange
        '
        ' Aggiorno scheda
        '
        If oDataTable.Rows.Count > 0 Then VaiA(dgr.Bookmark)
    End Sub
    ''' <summary>
    ''' Only Descrizione is required and Codice may be empty; the old error is cleared first so a
    ''' corrected field loses its mark.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        Dim bValid As Boolean = True
        '
        ' Descrizione
        '
        ErrorProvider1.SetError(editDescrizione, "")
        If editDescrizione.Text = "" Then
            ErrorProvider1.SetError(editDescrizione, "Non può essere vuoto.")
            bValid = False
        End If
        '
        ' Return
        '
        Return bValid
    End Function
    Private Sub Frm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Res As DialogResult
        '
        ' Chiedo se registrare modifiche
        '
        If sModalitaForm <> "Visione" Then
            Res = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", _
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If Res = Windows.Forms.DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    Registra()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        '
        ' Ricarico Dataset Comuni
        '
        If bEffettuataModifica Then
            If Not dtComune Is Nothing Then
                dtComune.Rows.Clear()
                dtComune = dtComuni.SetLookUpTableDB(oDataConnection, dtComuneSQL)
            End If
        End If
    End Sub
#End Region
End Class
