' Manages three grids of records linked by key (cartelle, ricoveri and richieste), plus the check
' on the form's own fields and the close handler. Each grid runs the same cycle. OnAddNew fills
' defaults from the form's current keys and the logged user, and BeforeInsert raises that grid's
' CellInsert flag. BeforeUpdate then turns the row into a DataRow and passes it to the grid's
' InsertUpdate, which validates it through CheckCompilazione before inserting or updating. Deletes
' of cartelle and ricoveri are refused during edits or while the child grid shows more than one
' row.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports C1.Win.C1Ribbon
Imports C1.Win.C1TrueDBGrid
Imports Microsoft.VisualBasic
Imports C1.Win.C1Input

Partial Public Class FrmPaziente
	Inherits C1RibbonForm
	'
	' Variabili passate dal chiamante
	'
	'
	' Data Adapter
	'
	'
	' Variabili locali
	'
	'
	' Controlli
	'

    Private Sub Cartelle_Cancella()
        ' Deletes the current cartella. It is refused while the grid holds unsaved edits or while
        ' dgrRicoveri shows two or more rows, and it asks for confirmation first. The record is
        ' removed from the database through the delete command of daPaziente_Cartella, and only
        ' after that is the matching row deleted from dsPaziente_Cartella. If the database call
        ' throws, the Catch is reached before the local delete, so the dataset keeps the row.
        Dim iSelectRow As Integer
        Dim command As OleDbCommand
        '
        ' controllo se sono in EDIT
        '
        If (dgrCartelle.DataChanged = False) Then
            '
            ' cancella la cartella
            '
            dgrCartelle.SelectedRows.Clear()
            ' The selection is rebuilt from the current-row bookmark, so SelectedRows(0) is the
            ' row under the cursor and not an earlier multi-selection.
            dgrCartelle.SelectedRows.Add(dgrCartelle.Bookmark)
            ' After the Add the Count test would pass on its own, so the bookmark test is what
            ' refuses a negative position.
            If (dgrCartelle.SelectedRows.Count > 0 AndAlso dgrCartelle.Bookmark >= 0) Then
                '
                ' se trovo righe
                '
                iSelectRow = dgrCartelle.SelectedRows(0)
                ' Answering No ends the method with nothing changed and no message.
                If (MessageBox.Show("Sei sicuro di voler procedere alla cancellazione?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    '
                    ' controllo se ci sono dei ricoveri
                    '
                    If (dgrRicoveri.Splits(0).Rows.Count <= 1) Then
                        '
                        ' Apro la connessione
                        '
                        oDataConnection.Open()
                        ' Open runs before the Try, so the Close in Finally is reached only once
                        ' the connection has opened. Each Cancella and InsertUpdate method in this
                        ' file follows the same pattern.
                        Try
                            ' The delete command is built from the adapter on the open connection
                            ' and run with the ID read from the selected grid row.
                            command = ModSQL_DDL.SQLDef_spDelete(oDataConnection, daPaziente_Cartella)
                            Call ModSQL_DML.spDelete(command, dgrCartelle(iSelectRow, "ID"))
                            '
                            ' ricarica DataSet
                            '
                            dsPaziente_Cartella.Paziente_Cartella.FindByID(dgrCartelle(iSelectRow, "ID")).Delete()
                        Catch e As Exception
                            '
                            ' errore in cancellazione
                            '
                            MessageBox.Show(e.Message)
                        Finally
                            '
                            ' chiudo la connessione
                            '
                            oDataConnection.Close()
                        End Try
                    Else
                        ' Reached when the first split of dgrRicoveri shows two or more rows. With
                        ' zero rows or one row the delete goes ahead, so a single displayed row
                        ' does not block it.
                        MessageBox.Show("Non è possibile cancellare una cartella con dei ricoveri." & vbCrLf & "Cancellare prima tutti i ricoveri.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                ' Reached when the bookmark is negative. The selection cleared above stays holding
                ' that single entry.
                MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' nessuna cancellazione in EDIT
            '
            MessageBox.Show("Operazione non consentita durante la fase di modifica.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as Cartelle_Cancella one level down. The ricovero is deleted only when
    ''' dgrRichieste shows at most one row, and its row is then removed from dsPaziente_Ricovero by
    ''' ID.
    ''' </summary>
    Private Sub Ricoveri_Cancella()
        Dim iSelectRow As Integer
        Dim command As OleDbCommand
        '
        ' controllo se sono in EDIT
        '
        If (dgrRicoveri.DataChanged = False) Then
            '
            ' cancella il ricovero
            '
            dgrRicoveri.SelectedRows.Clear()
            ' Same bookmark-based selection as in Cartelle_Cancella, so index 0 is always the
            ' current row.
            dgrRicoveri.SelectedRows.Add(dgrRicoveri.Bookmark)
            If (dgrRicoveri.SelectedRows.Count > 0 AndAlso dgrRicoveri.Bookmark >= 0) Then
                '
                ' se trovo righe
                '
                iSelectRow = dgrRicoveri.SelectedRows(0)
                If (MessageBox.Show("Sei sicuro di voler procedere alla cancellazione?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    '
                    ' controllo se ci sono delle richieste
                    '
                    If (dgrRichieste.Splits(0).Rows.Count <= 1) Then
                        '
                        ' Apro la connessione
                        '
                        oDataConnection.Open()
                        Try
                            ' Uses the delete command of daPaziente_Ricovero. If FindByID then
                            ' finds no row for that ID, the call on Nothing throws, and the Catch
                            ' below shows the message.
                            command = ModSQL_DDL.SQLDef_spDelete(oDataConnection, daPaziente_Ricovero)
                            Call ModSQL_DML.spDelete(command, dgrRicoveri(iSelectRow, "ID"))
                            '
                            ' ricarica DataSet
                            '
                            dsPaziente_Ricovero.Paziente_Ricovero.FindByID(dgrRicoveri(iSelectRow, "ID")).Delete()
                        Catch e As Exception
                            '
                            ' errore in cancellazione
                            '
                            MessageBox.Show(e.Message)
                        Finally
                            '
                            ' chiudo la connessione
                            '
                            oDataConnection.Close()
                        End Try
                    Else
                        ' With two or more rows in dgrRichieste the delete is refused, and neither
                        ' the database nor the dataset is touched.
                        MessageBox.Show("Non è possibile cancellare un ricovero con delle richieste." & vbCrLf & "Cancellare prima tutte le richieste.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            Else
                MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' nessuna cancellazione in EDIT
            '
            MessageBox.Show("Operazione non consentita durante la fase di modifica.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#Region " Griglia Cartelle "
    '
    ' ------------------------------------------------------------------------------------------------------------
    ' Gestione della griglia Cartelle
    ' ------------------------------------------------------------------------------------------------------------
    '
    Private Sub dgrCartelle_OnAddNew(ByVal sender As Object, ByVal e As EventArgs) Handles dgrCartelle.OnAddNew
        ' Defaults for a new cartella row. The parent key comes from iID, the lock columns start
        ' at 0 and null, and both creator and last modifier are set to the logged user at the
        ' current time.
        dgrCartelle.Columns("IDPaziente").Value = Me.iID
        ' Cartella_Numero starts empty because dgrCartelle_InsertUpdate generates the number only
        ' after the insert returns a positive ID.
        dgrCartelle.Columns("Cartella_Numero").Value = ""
        dgrCartelle.Columns("Note").Value = ""
        dgrCartelle.Columns("Lock_IDUsers").Value = 0
        dgrCartelle.Columns("Lock_DateTime").Value = DBNull.Value
        dgrCartelle.Columns("IDUsersCreate").Value = ModVarGlobali.iUser_ID
        dgrCartelle.Columns("DataCreate").Value = Now()
        dgrCartelle.Columns("IDUsers").Value = ModVarGlobali.iUser_ID
        dgrCartelle.Columns("DataUM").Value = Now()
    End Sub

    ''' <summary>
    ''' Every edit is cancelled in Visione mode. While iID is 0, edits are cancelled with a warning
    ''' to save the header data first. Otherwise only the column named Numero is blocked.
    ''' </summary>
    Private Sub dgrCartelle_BeforeColEdit(ByVal sender As Object, ByVal e As BeforeColEditEventArgs) Handles dgrCartelle.BeforeColEdit
        Dim sNomeColonna As String
        '
        ' Non permettiamo la modifica della colonna Numero della Cartella
        '
        If sModalitaForm <> "Visione" Then
            '
            ' prendo il nome della colonna
            '
            If Me.iID <> 0 Then
                sNomeColonna = e.Column.Name
                If sNomeColonna = "Numero" Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raises bCartelle_CellInsert so that the next BeforeUpdate sends the row as an insert. The
    ''' Visione and iID checks match those in BeforeColEdit and cancel the new row otherwise.
    ''' </summary>
    Private Sub dgrCartelle_BeforeInsert(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrCartelle.BeforeInsert
        If sModalitaForm <> "Visione" Then
            If Me.iID <> 0 Then
                bCartelle_CellInsert = True
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when the grid commits a row. The current row becomes a DataRow through DataRow_Load, is
    ''' stamped with the user and time, and is passed to dgrCartelle_InsertUpdate. A False result
    ''' cancels the commit, so the row stays in edit.
    ''' </summary>
    Private Sub dgrCartelle_BeforeUpdate(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrCartelle.BeforeUpdate
        Dim i As Integer
        Dim drow As DataRow
        Dim bRes As Boolean
        '
        ' salvataggio dei dati 
        '
        dgrCartelle.SelectedRows.Clear()
        dgrCartelle.SelectedRows.Add(dgrCartelle.Bookmark)
        If (dgrCartelle.SelectedRows.Count > 0) Then
            '
            ' e' stata selezionata almeno una riga
            '
            i = dgrCartelle.SelectedRows(0)
            drow = ModSQL_DML.DataRow_Load(dgrCartelle, i, dsPaziente_Cartella)
            ' The modifier stamp is set before validation, so it applies to both inserts and
            ' updates.
            drow("IDUsers") = ModVarGlobali.iUser_ID
            drow("DataUM") = Now()
            '
            bRes = dgrCartelle_InsertUpdate(dgrCartelle, bCartelle_CellInsert, drow, i)
            ' The insert flag is cleared only on success. After a refused insert it stays True,
            ' and the next commit tries the insert again.
            If bRes Then
                bCartelle_CellInsert = False
            Else
                ' Cancelling BeforeUpdate keeps the grid on the row with its values, so the user
                ' can correct them or discard them.
                e.Cancel = True
            End If
        Else
            '
            ' nessuna riga e' stata selezionata
            '
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' With no row to save, the pending insert flag is dropped so that a later commit is
            ' not taken as an insert.
            bCartelle_CellInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the grid may leave the row and False to keep it in edit. The row is
    ''' validated first. An insert then writes the new ID into the grid cell, while an update sends
    ''' drow keyed by its first column.
    ''' </summary>
    Private Function dgrCartelle_InsertUpdate(ByVal dgr As C1TrueDBGrid, ByVal bInsert As Boolean, ByVal drow As DataRow, ByVal i As Integer) As Boolean
        Dim bRes As Boolean
        Dim command As OleDbCommand
        Dim command1 As OleDbCommand
        Dim sMessaggio As String = ""
        '
        ' Apro la connessione
        '
        oDataConnection.Open()
        ' Everything up to the result assignment sits in the Try, so an exception at any step
        ' reaches the Catch below and the Finally still closes the connection.
        Try
            '
            ' Controllo la scheda
            '
            If dgrCartelle_CheckCompilazione(dgr, i, sMessaggio) Then
                If bInsert Then
                    ' Inserisco
                    command = ModSQL_DDL.SQLDef_spInsert(oDataConnection, daPaziente_Cartella)
                    dgr(i, "ID") = ModSQL_DML.spInsert(oDataConnection, command, True, drow)
                    ' The result of spInsert is written back to the ID cell first. A value of 0 or
                    ' less is treated as a failed insert, and no number is generated for it.
                    If dgr(i, "ID") > 0 Then
                        '
                        ' aggiorno il numero di cartella progressivo generato automaticamente
                        '
                        dgr(i, "Cartella_Numero") = ModFunzioniUtili.GeneraContatore(oDataConnection, "CARTELLA", "Progressivo", "", "0")
                        '
                        command1 = ModSQL_DDL.SQLDef_spUpdate_Cartella_Numero(oDataConnection)
                        ' The cartella number is taken from GeneraContatore on the same open
                        ' connection once the row has its ID. It is then stored with a dedicated
                        ' update keyed by that ID. For example, if the insert returns 57, row 57
                        ' receives the counter's result as Cartella_Numero.
                        Call ModSQL_DML.spUpdate_Cartella_Numero(command1, dgr(i, "ID"), dgr(i, "Cartella_Numero"))
                        '
                        ' Ricarico la tabella
                        '
                        bRes = True
                        ' CaricaDataSet runs while oDataConnection is still open; the Finally
                        ' below closes it afterwards.
                        Call CaricaDataSet()
                    Else
                        MessageBox.Show("Errore in fase di inserimento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' A failed insert returns False, so BeforeUpdate cancels and leaves
                        ' bCartelle_CellInsert raised for a retry.
                        bRes = False
                    End If
                Else
                    ' Modifico
                    command1 = ModSQL_DDL.SQLDef_spUpdate(oDataConnection, daPaziente_Cartella)
                    ' The first column of drow is passed as the key. Any result of 0 or more
                    ' counts as success.
                    If ModSQL_DML.spUpdate(command1, drow(0), drow) >= 0 Then
                        bRes = True
                    Else
                        MessageBox.Show("Errore in fase di aggiornamento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' After the message the pending changes are dropped and True is returned,
                        ' so the grid leaves the row instead of keeping it in edit.
                        dgr.DataChanged = False
                        bRes = True
                    End If
                End If
            Else
                ' When the row is invalid and the form is not closing, the user picks. Discarding
                ' returns True and the grid moves on; keeping the changes returns False, the
                ' commit is cancelled and the row can be fixed.
                If bFrm_Closing = False Then
                    If (MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Annullo le modifiche effettuate?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        dgr.DataChanged = False
                        bRes = True
                    Else
                        bRes = False
                    End If
                Else
                    '
                    ' Form_Close
                    '
                    MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Registrazione annullata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' During closing an invalid row is not stored, and True is returned so the
                    ' close is not held up.
                    bRes = True
                End If
            End If
            dgrCartelle_InsertUpdate = bRes
        Catch e As Exception
            ' The exception text is the only feedback shown; no further rollback happens here.
            MessageBox.Show(e.Message)
            ' Any exception returns False, so the grid keeps the row in edit and the pending
            ' changes are not lost.
            dgrCartelle_InsertUpdate = False
        Finally
            '
            ' Chiudo la connessione
            '
            oDataConnection.Close()
        End Try
    End Function

    Private Function dgrCartelle_CheckCompilazione(ByVal dgr As C1TrueDBGrid, ByVal i As Integer, ByRef sMessaggio As String) As Boolean
        Dim bRes As Boolean = True
        dgrCartelle_CheckCompilazione = bRes
    End Function
#End Region
#Region " Griglia Ricoveri "
    '
    ' ------------------------------------------------------------------------------------------------------------
    ' Gestione della griglia Ricoveri
    ' ------------------------------------------------------------------------------------------------------------
    '
    Private Sub dgrRicoveri_OnAddNew(ByVal sender As Object, ByVal e As EventArgs) Handles dgrRicoveri.OnAddNew
        ' New ricovero rows take both parent keys from the form, iID and iIDCartella. The lookup
        ' keys start at 0 and the two dates at null, the same kinds of empty value that
        ' dgrRicoveri_CheckCompilazione tests for.
        dgrRicoveri.Columns("IDPaziente").Value = Me.iID
        dgrRicoveri.Columns("IDCartella").Value = Me.iIDCartella
        dgrRicoveri.Columns("IDPrimariato").Value = 0
        dgrRicoveri.Columns("IDRegime").Value = 0
        dgrRicoveri.Columns("Ricovero_Numero").Value = ""
        dgrRicoveri.Columns("DataAccettazione").Value = DBNull.Value
        dgrRicoveri.Columns("DataDimissione").Value = DBNull.Value
        dgrRicoveri.Columns("Trasferito").Value = ""
        dgrRicoveri.Columns("Diagnosi").Value = ""
        dgrRicoveri.Columns("Lock_IDUsers").Value = 0
        dgrRicoveri.Columns("Lock_DateTime").Value = DBNull.Value
        dgrRicoveri.Columns("IDUsersCreate").Value = ModVarGlobali.iUser_ID
        dgrRicoveri.Columns("DataCreate").Value = Now()
        dgrRicoveri.Columns("IDUsers").Value = ModVarGlobali.iUser_ID
        dgrRicoveri.Columns("DataUM").Value = Now()
    End Sub

    ''' <summary>
    ''' Same gate as the cartelle grid, except that the blocked column here is ID instead of Numero.
    ''' </summary>
    Private Sub dgrRicoveri_BeforeColEdit(ByVal sender As Object, ByVal e As BeforeColEditEventArgs) Handles dgrRicoveri.BeforeColEdit
        Dim sNomeColonna As String
        '
        ' Non permettiamo la modifica della colonna ID del ricovero
        '
        If sModalitaForm <> "Visione" Then
            '
            ' prendo il nome della colonna
            '
            If Me.iID <> 0 Then
                sNomeColonna = e.Column.Name
                If sNomeColonna = "ID" Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raises bRicoveri_CellInsert for the next BeforeUpdate, under the same Visione and iID rules
    ''' as the cartelle grid.
    ''' </summary>
    Private Sub dgrRicoveri_BeforeInsert(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrRicoveri.BeforeInsert
        If sModalitaForm <> "Visione" Then
            If Me.iID <> 0 Then
                bRicoveri_CellInsert = True
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same commit flow as dgrCartelle_BeforeUpdate, using dsPaziente_Ricovero and
    ''' bRicoveri_CellInsert.
    ''' </summary>
    Private Sub dgrRicoveri_BeforeUpdate(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrRicoveri.BeforeUpdate
        Dim i As Integer
        Dim drow As DataRow
        Dim bRes As Boolean
        '
        ' salvataggio dei dati 
        '
        dgrRicoveri.SelectedRows.Clear()
        dgrRicoveri.SelectedRows.Add(dgrRicoveri.Bookmark)
        If (dgrRicoveri.SelectedRows.Count > 0) Then
            '
            ' e' stata selezionata almeno una riga
            '
            i = dgrRicoveri.SelectedRows(0)
            ' DataRow_Load receives the grid, the row index and the ricoveri dataset. The row it
            ' returns is what gets inserted or updated.
            drow = ModSQL_DML.DataRow_Load(dgrRicoveri, i, dsPaziente_Ricovero)
            drow("IDUsers") = ModVarGlobali.iUser_ID
            drow("DataUM") = Now()
            '
            bRes = dgrRicoveri_InsertUpdate(dgrRicoveri, bRicoveri_CellInsert, drow, i)
            If bRes Then
                ' Cleared only when InsertUpdate returns True, so a refused insert is retried as
                ' an insert on the next commit.
                bRicoveri_CellInsert = False
            Else
                e.Cancel = True
            End If
        Else
            '
            ' nessuna riga e' stata selezionata
            '
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bRicoveri_CellInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Same as dgrCartelle_InsertUpdate, except that an insert generates no number. After a
    ''' positive ID it only calls CaricaDataSet.
    ''' </summary>
    Private Function dgrRicoveri_InsertUpdate(ByVal dgr As C1TrueDBGrid, ByVal bInsert As Boolean, ByVal drow As DataRow, ByVal i As Integer) As Boolean
        Dim bRes As Boolean
        Dim command As OleDbCommand
        Dim command1 As OleDbCommand
        Dim sMessaggio As String = ""
        '
        ' Apro la connessione
        '
        oDataConnection.Open()
        Try
            '
            ' Controllo la scheda
            '
            If dgrRicoveri_CheckCompilazione(dgr, i, sMessaggio) Then
                If bInsert Then
                    ' Inserisco
                    command = ModSQL_DDL.SQLDef_spInsert(oDataConnection, daPaziente_Ricovero)
                    dgr(i, "ID") = ModSQL_DML.spInsert(oDataConnection, command, True, drow)
                    ' A returned ID of 0 or less is reported as a failed insert and returns False.
                    If dgr(i, "ID") > 0 Then
                        '
                        ' Ricarico la tabella
                        '
                        bRes = True
                        Call CaricaDataSet()
                    Else
                        MessageBox.Show("Errore in fase di inserimento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        bRes = False
                    End If
                Else
                    ' Modifico
                    command1 = ModSQL_DDL.SQLDef_spUpdate(oDataConnection, daPaziente_Ricovero)
                    If ModSQL_DML.spUpdate(command1, drow(0), drow) >= 0 Then
                        bRes = True
                    Else
                        MessageBox.Show("Errore in fase di aggiornamento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' As in the cartelle grid, a failed update discards the edits and still
                        ' returns True.
                        dgr.DataChanged = False
                        bRes = True
                    End If
                End If
            Else
                If bFrm_Closing = False Then
                    ' The accumulated messages from dgrRicoveri_CheckCompilazione sit between the
                    ' two fixed lines of this prompt.
                    If (MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Annullo le modifiche effettuate?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        dgr.DataChanged = False
                        bRes = True
                    Else
                        bRes = False
                    End If
                Else
                    '
                    ' Form_Close
                    '
                    MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Registrazione annullata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' On closing, the invalid ricovero is dropped with a notice rather than
                    ' blocking the close.
                    bRes = True
                End If
            End If
            dgrRicoveri_InsertUpdate = bRes
        Catch e As Exception
            MessageBox.Show(e.Message)
            dgrRicoveri_InsertUpdate = False
        Finally
            '
            ' Chiudo la connessione
            '
            oDataConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs every check instead of stopping at the first, so one message lists all problems, and
    ''' the last message has no trailing line break. For example, Primariato at 0 and Dimissione
    ''' null give bRes False and a two-line sMessaggio.
    ''' </summary>
    Private Function dgrRicoveri_CheckCompilazione(ByVal dgr As C1TrueDBGrid, ByVal i As Integer, ByRef sMessaggio As String) As Boolean
        Dim bRes As Boolean = True
        '
        ' controlla i campi obbligatori della riga
        '
        If (dgr(i, "Primariato") = 0) Then
            ' Zero is the empty value for the Primariato and Regime lookups.
            bRes = False
            sMessaggio = sMessaggio & "Il Primariato non può essere vuota." & vbCrLf
        End If
        If (dgr(i, "Regime") = 0) Then
            bRes = False
            sMessaggio = sMessaggio & "Il Regime di ricovero non può essere vuoto." & vbCrLf
        End If
        ' A date counts as missing only when the cell holds DBNull. Both acceptance and discharge
        ' are required.
        If (dgr(i, "Accettazione") Is DBNull.Value) Then
            bRes = False
            sMessaggio = sMessaggio & "La data di accettazione non può essere vuota." & vbCrLf
        End If
        If (dgr(i, "Dimissione") Is DBNull.Value) Then
            bRes = False
            sMessaggio = sMessaggio & "La data di dimissione non può essere vuota."
        End If
        dgrRicoveri_CheckCompilazione = bRes
    End Function
#End Region
#Region " Griglia Richieste "
    '
    ' ------------------------------------------------------------------------------------------------------------
    ' Gestione della griglia Richieste
    ' ------------------------------------------------------------------------------------------------------------
    '
    Private Sub dgrRichieste_OnAddNew(ByVal sender As Object, ByVal e As EventArgs) Handles dgrRichieste.OnAddNew
        ' Request rows take all three parent keys from the form. The request date defaults to now
        ' and the copy count to 1, while the later dates stay null and Spedita and Delega start
        ' False.
        dgrRichieste.Columns("IDPaziente").Value = Me.iID
        dgrRichieste.Columns("IDCartella").Value = Me.iIDCartella
        dgrRichieste.Columns("IDRicovero").Value = Me.iIDRicovero
        dgrRichieste.Columns("IDTipoRichiesta").Value = 0
        dgrRichieste.Columns("DataRichiesta").Value = Now()
        dgrRichieste.Columns("DataUltimata").Value = DBNull.Value
        dgrRichieste.Columns("DataConsegna").Value = DBNull.Value
        dgrRichieste.Columns("DataRestituzione").Value = DBNull.Value
        dgrRichieste.Columns("NumeroCopie").Value = 1
        dgrRichieste.Columns("Bolla_Data").Value = DBNull.Value
        dgrRichieste.Columns("Bolla_Numero").Value = ""
        dgrRichieste.Columns("Richiedente").Value = ""
        dgrRichieste.Columns("Consegnata").Value = ""
        dgrRichieste.Columns("Spedita").Value = False
        dgrRichieste.Columns("Delega").Value = False
        dgrRichieste.Columns("Lock_IDUsers").Value = 0
        dgrRichieste.Columns("Lock_DateTime").Value = DBNull.Value
        dgrRichieste.Columns("IDUsersCreate").Value = ModVarGlobali.iUser_ID
        dgrRichieste.Columns("DataCreate").Value = Now()
        dgrRichieste.Columns("IDUsers").Value = ModVarGlobali.iUser_ID
        dgrRichieste.Columns("DataUM").Value = Now()
    End Sub

    ''' <summary>
    ''' Same gate as the other grids. In edit mode with a saved header, only the ID column is
    ''' blocked.
    ''' </summary>
    Private Sub dgrRichieste_BeforeColEdit(ByVal sender As Object, ByVal e As BeforeColEditEventArgs) Handles dgrRichieste.BeforeColEdit
        Dim sNomeColonna As String
        '
        ' Non permettiamo la modifica della colonna ID della Richieste
        '
        If sModalitaForm <> "Visione" Then
            '
            ' prendo il nome della colonna
            '
            If Me.iID <> 0 Then
                sNomeColonna = e.Column.Name
                If sNomeColonna = "ID" Then
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raises bRichieste_CellInsert for the next BeforeUpdate, under the same Visione and iID
    ''' rules.
    ''' </summary>
    Private Sub dgrRichieste_BeforeInsert(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrRichieste.BeforeInsert
        If sModalitaForm <> "Visione" Then
            If Me.iID <> 0 Then
                bRichieste_CellInsert = True
            Else
                e.Cancel = True
                MessageBox.Show("Bisogna prima registrare i dati anagrafici.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            '
            ' Modalita Visione
            '
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Same commit flow as the other grids, using dsPaziente_Richiesta and bRichieste_CellInsert.
    ''' </summary>
    Private Sub dgrRichieste_BeforeUpdate(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dgrRichieste.BeforeUpdate
        Dim i As Integer
        Dim drow As DataRow
        Dim bRes As Boolean
        '
        ' salvataggio dei dati 
        '
        dgrRichieste.SelectedRows.Clear()
        dgrRichieste.SelectedRows.Add(dgrRichieste.Bookmark)
        If (dgrRichieste.SelectedRows.Count > 0) Then
            '
            ' e' stata selezionata almeno una riga
            '
            i = dgrRichieste.SelectedRows(0)
            drow = ModSQL_DML.DataRow_Load(dgrRichieste, i, dsPaziente_Richiesta)
            drow("IDUsers") = ModVarGlobali.iUser_ID
            drow("DataUM") = Now()
            '
            bRes = dgrRichieste_InsertUpdate(dgrRichieste, bRichieste_CellInsert, drow, i)
            If bRes Then
                ' Cleared only on success, so after a refused insert the next commit is still sent
                ' as an insert.
                bRichieste_CellInsert = False
            Else
                e.Cancel = True
            End If
        Else
            '
            ' nessuna riga e' stata selezionata
            '
            MessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            bRichieste_CellInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other two grids, a successful insert here only checks the returned ID and does
    ''' not call CaricaDataSet.
    ''' </summary>
    Private Function dgrRichieste_InsertUpdate(ByVal dgr As C1TrueDBGrid, ByVal bInsert As Boolean, ByVal drow As DataRow, ByVal i As Integer) As Boolean
        Dim bRes As Boolean
        Dim command As OleDbCommand
        Dim command1 As OleDbCommand
        Dim sMessaggio As String = ""
        '
        ' Apro la connessione
        '
        oDataConnection.Open()
        Try
            '
            ' Controllo la scheda
            '
            If dgrRichieste_CheckCompilazione(dgr, i, sMessaggio) Then
                If bInsert Then
                    ' Inserisco
                    command = ModSQL_DDL.SQLDef_spInsert(oDataConnection, daPaziente_Richiesta)
                    ' The new ID is written into the grid cell before it is tested, just as in the
                    ' other grids.
                    dgr(i, "ID") = ModSQL_DML.spInsert(oDataConnection, command, True, drow)
                    If dgr(i, "ID") > 0 Then
                        bRes = True
                    Else
                        MessageBox.Show("Errore in fase di inserimento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        bRes = False
                    End If
                Else
                    ' Modifico
                    command1 = ModSQL_DDL.SQLDef_spUpdate(oDataConnection, daPaziente_Richiesta)
                    If ModSQL_DML.spUpdate(command1, drow(0), drow) >= 0 Then
                        bRes = True
                    Else
                        MessageBox.Show("Errore in fase di aggiornamento.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        dgr.DataChanged = False
                        ' A failed update drops the pending edits and returns True, as in the
                        ' other grids.
                        bRes = True
                    End If
                End If
            Else
                If bFrm_Closing = False Then
                    If (MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Annullo le modifiche effettuate?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        dgr.DataChanged = False
                        bRes = True
                    Else
                        bRes = False
                    End If
                Else
                    '
                    ' Form_Close
                    '
                    MessageBox.Show("Scheda non valida." & vbCrLf & sMessaggio & vbCrLf & "Registrazione annullata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bRes = True
                End If
            End If
            dgrRichieste_InsertUpdate = bRes
        Catch e As Exception
            MessageBox.Show(e.Message)
            dgrRichieste_InsertUpdate = False
        Finally
            '
            ' Chiudo la connessione
            '
            oDataConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Checks the request type, the request date and the requester, collecting every message. A
    ''' requester left at its empty-string default fails. For example, a type of 0 with an empty
    ''' requester gives two messages, the second with no trailing line break.
    ''' </summary>
    Private Function dgrRichieste_CheckCompilazione(ByVal dgr As C1TrueDBGrid, ByVal i As Integer, ByRef sMessaggio As String) As Boolean
        Dim bRes As Boolean = True
        '
        ' controlla i campi obbligatori della riga
        '
        ' Tipo Richiesta
        '
        If (dgr(i, "Tipo richiesta") = 0) Then
            bRes = False
            sMessaggio = sMessaggio & "La Tipologia della Richiesta non può essere vuota." & vbCrLf
        End If
        If (dgr(i, "Richiesta del") Is DBNull.Value) Then
            bRes = False
            sMessaggio = sMessaggio & "La data della richiesta non può essere vuota." & vbCrLf
        End If
        ' The requester is tested against the empty string only, so text of just spaces passes.
        If (dgr(i, "Richiedente") = "") Then
            bRes = False
            sMessaggio = sMessaggio & "Il Richiedente non può essere vuoto."
        End If

        dgrRichieste_CheckCompilazione = bRes
    End Function
#End Region
    ''' <summary>
    ''' Validates the form's own fields. An empty Cognome or Nome text and a null birth date are
    ''' each reported, and all messages appear together in one error box. For example, with both
    ''' names empty the box shows the heading, a blank line and two lines starting with a dash.
    ''' </summary>
    Private Function CtrlValiditaForm() As Boolean
        Dim bRes As Boolean = True
        ' The heading and blank line are always built, but they are shown only when at least one
        ' check fails.
        Dim sMessaggio As String = "Errori riscontrati nella scheda:" & vbCrLf & vbCrLf
        '
        ' controlla i campi obbligatori
        '
        ' Cognome
        '
        If editCognome.Text = "" Then
            sMessaggio = sMessaggio & "- Il Cognome è un campo necessario;" & vbCrLf
            bRes = False
        End If
        '
        ' Nome
        '
        If editNome.Text = "" Then
            sMessaggio = sMessaggio & "- Il Nome è un campo necessario;" & vbCrLf
            bRes = False
        End If
        '
        ' Data di nascita
        '
        If deditDataNascita.Value Is DBNull.Value Then
            ' The birth date counts as missing only when the control's Value is DBNull.
            sMessaggio = sMessaggio & "- La data di nascita è un campo necessario;" & vbCrLf
            bRes = False
        End If
        ' The box is shown here, and the caller only reads the return value.
        If bRes = False Then
            MessageBox.Show(sMessaggio, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CtrlValiditaForm = bRes
    End Function

    ''' <summary>
    ''' If the user answers No the form closes without saving. If the user answers Yes and the data
    ''' fails validation, the close is cancelled so the data can be corrected.
    ''' </summary>
    Private Sub Frm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim result As DialogResult
        '
        ' controllo che si voglia uscire
        '
        If sModalitaForm <> "Visione" Then
            ' The save prompt appears only outside Visione mode. In Visione the handler goes
            ' straight to releasing the locks.
            result = MessageBox.Show("Scheda non registrata. Registro i dati modificati?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            If result = Windows.Forms.DialogResult.Yes Then
                If CtrlValiditaForm() Then
                    ' Registra runs only after CtrlValiditaForm has returned True.
                    Call Registra()
                Else
                    e.Cancel = True
                    ' Exit Sub skips the lock release below, so the user's locks stay while the
                    ' form remains open.
                    Exit Sub
                End If
            End If
        End If
        ' Runs whenever the form closes, in every mode, so the user's locks are released even when
        ' nothing is saved.
        Call ModSQL_DML.spUnLockRow_All(ModSQL_DDL.SQLDef_spUnLockRow_All(Me.oDataConnection, sTabellaReLoad), ModVarGlobali.iUser_ID)
    End Sub

End Class
