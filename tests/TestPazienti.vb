''' <summary>
''' Patients: the list (FrmPaziente_Elenco) and the record (FrmPaziente), driven through their own
''' ribbon buttons as the user drives them, from the main window's start.
''' </summary>
Public Class TestPazienti
    Inherits ProvaDalPrincipale

    ''' <summary>
    ''' Inserts a patient straight into the table with a fixed birth date and sex, and Lock_IDUsers
    ''' 0 so no user holds the record. The new ID is read back as MAX(ID), so it relies on each
    ''' insert getting an ID above every earlier one.
    ''' </summary>
    Private Function NuovoPaziente(ByVal sCognome As String, ByVal sNome As String) As Integer
        Esegui("INSERT INTO Paziente (Cognome, Nome, DataNascita, Sesso, Lock_IDUsers) VALUES (?, ?, '1960-05-04 00:00:00', 'M', 0)", sCognome, sNome)
        ' Esegui hands back the first value of the result as Object, and counts come back as Long
        ' (as the 0L asserts show), so CInt narrows it to the caller's Integer.
        Return CInt(Esegui("SELECT MAX(ID) FROM Paziente"))
    End Function

    ''' <summary>
    ''' Shows the list modelessly and returns it; every test that opens it also closes it as its
    ''' last step.
    ''' </summary>
    Private Function ApriElenco() As FrmPaziente_Elenco
        Dim oElenco As New FrmPaziente_Elenco
        oElenco.Show()
        Return oElenco
    End Function

    <Fact>
    Public Sub NuovoPazienteRegistratoCompareNellElenco()
        ' The handler runs on the record form that the list's Nuovo button opens. Surname, name
        ' and birth date are all filled because the next test shows that a missing name or birth
        ' date blocks the save.
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             f.editCognome.Text = "Verdi"
                                             f.editNome.Text = "Anna"
                                             f.deditDataNascita.Value = #5/4/1960#
                                             f.RibbonButton_HomeAzione_Registra.PerformClick()
                                             f.Close()
                                         End Sub)
        ' The handler is registered before the list exists, so it is already waiting when the
        ' Nuovo click opens the record.
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        oElenco.RibbonButton_HomeAzione_Nuovo.PerformClick()

        ' The row's ID is generated on save, so it is looked up by name rather than known
        ' beforehand.
        Dim iID As Integer = CInt(Esegui("SELECT ID FROM Paziente WHERE Cognome = 'Verdi' AND Nome = 'Anna'"))
        ' A single row in the list means the list reloaded after the record closed and shows only
        ' the patient just saved.
        Assert.Equal(1, oElenco.dgr.Splits(0).Rows.Count)
        Assert.Equal(iID, oElenco.dgr(0, "ID"))
        ' With one patient no WHERE is needed; 0 shows that saving released the record lock.
        Assert.Equal(0L, Esegui("SELECT Lock_IDUsers FROM Paziente"))
        ' An empty message list means neither the save nor the close raised any prompt.
        Assert.Empty(oFinestre.Messaggi)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub PazienteSenzaNomeEDataRifiutato()
        Dim bAperta As Boolean
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             ' Only the surname is filled, so the save fails on
                                             ' the name and the birth date, and nothing reaches
                                             ' the table.
                                             f.editCognome.Text = "Verdi"
                                             ' This Registra produces Messaggi(0), the list of
                                             ' missing fields.
                                             f.RibbonButton_HomeAzione_Registra.PerformClick()
                                             ' The first Close meets unsaved changes and asks to
                                             ' save, which is Messaggi(1); the reply is still the
                                             ' default one here.
                                             f.Close()
                                             ' Visible is read between the two closes to capture
                                             ' whether the first Close left the form up.
                                             bAperta = f.Visible
                                             ' No is set before the second Close, so its prompt is
                                             ' declined and the form closes without saving.
                                             oFinestre.Risposta = DialogResult.No
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        oElenco.RibbonButton_HomeAzione_Nuovo.PerformClick()

        Assert.Equal(0L, Esegui("SELECT COUNT(*) FROM Paziente"))
        Assert.Equal("Errori riscontrati nella scheda:" & vbCrLf & vbCrLf & "- Il Nome è un campo necessario;" & vbCrLf &
                     "- La data di nascita è un campo necessario;" & vbCrLf, oFinestre.Messaggi(0))
        Assert.Equal("Scheda non registrata. Registro i dati modificati?", oFinestre.Messaggi(1))
        ' Yes to saving invalid data keeps the record open; No then closes it.
        Assert.True(bAperta)
        ' Four messages in all: the error list from Registra, the prompt from the first Close, and
        ' the messages that the reply to it and the second Close add.
        Assert.Equal(4, oFinestre.Messaggi.Count)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub ModificaBloccaLaSchedaERegistra()
        ' The patient starts locked by another user, so that the first Modifica below is refused.
        Dim iID As Integer = NuovoPaziente("Verdi", "Anna")
        ' This second user exists only to hold the lock; its username is what the refusal message
        ' names.
        Dim iIDAltro As Integer = CreaUtente("bianchi", "altra", 1, 15)
        Esegui("UPDATE Paziente SET Lock_IDUsers = ? WHERE ID = ?", iIDAltro, iID)
        Dim lBloccata As Object = Nothing
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             ' The lock is held by the other user, so this
                                             ' Modifica produces Messaggi(0), the message naming
                                             ' bianchi.
                                             f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                             ' The lock is cleared directly in the table, so the
                                             ' second Modifica finds the record free and takes the
                                             ' lock for the logged-in user.
                                             Esegui("UPDATE Paziente SET Lock_IDUsers = 0 WHERE ID = ?", iID)
                                             f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                             ' Read while the edit is still open, so it shows the
                                             ' lock held by the logged-in user, iIDUtente.
                                             lBloccata = Esegui("SELECT Lock_IDUsers FROM Paziente WHERE ID = ?", iID)
                                             f.editNome.Text = "Maria"
                                             f.RibbonButton_HomeAzione_Registra.PerformClick()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        ' Double-clicking the list opens the single patient's record, which runs the handler
        ' above.
        DoppioClic(oElenco.dgr)

        Assert.Equal("La scheda è bloccata da Utente bianchi", oFinestre.Messaggi(0))
        ' CLng matches the Long that Esegui returns for this column.
        Assert.Equal(CLng(iIDUtente), lBloccata)
        Assert.Equal("Maria", Esegui("SELECT Nome FROM Paziente WHERE ID = ?", iID))
        ' Saving writes the new name and also puts the lock back to 0.
        Assert.Equal(0L, Esegui("SELECT Lock_IDUsers FROM Paziente WHERE ID = ?", iID))
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub CancellaRifiutataSeIlPazienteHaCartelle()
        ' Bianchi gets a folder row that points at it, so its delete is refused; Verdi has no
        ' folder and can be deleted.
        Dim iIDConCartella As Integer = NuovoPaziente("Bianchi", "Luca")
        Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (?, '0000000001')", iIDConCartella)
        Dim iIDSenza As Integer = NuovoPaziente("Verdi", "Anna")
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             ' The record opens on Bianchi, the first row. The
                                             ' delete is confirmed (first message) and then
                                             ' refused because of the folder (second message).
                                             f.RibbonButton_HomeAzione_Cancella.PerformClick()
                                             ' Fine moves to Verdi, the last record, whose delete
                                             ' is confirmed and goes through.
                                             f.RibbonButton_HomeSpostamento_Fine.PerformClick()
                                             f.RibbonButton_HomeAzione_Cancella.PerformClick()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        DoppioClic(oElenco.dgr)

        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente WHERE ID = ?", iIDConCartella))
        Assert.Equal(0L, Esegui("SELECT COUNT(*) FROM Paziente WHERE ID = ?", iIDSenza))
        Assert.Equal({"Sei sicuro di voler Cancellare la scheda?", "Paziente con riferimento in altre tabelle. Cancellazione negata.",
                      "Sei sicuro di voler Cancellare la scheda?"}, oFinestre.Messaggi)
        ' The caption counts one patient, so the list reloaded after the delete.
        Assert.Equal("Totale Pazienti 1", oElenco.dgr.Caption)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub SpostamentoTraLeSchede()
        ' IDs and surnames both run Bianchi, Rossi, Verdi, so the expected positions hold whether
        ' the record follows ID or surname order.
        NuovoPaziente("Bianchi", "Luca")
        NuovoPaziente("Rossi", "Mario")
        NuovoPaziente("Verdi", "Anna")
        Dim aVisti As New List(Of String)
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             ' Records the surname together with the position box
                                             ' text, which reads as position "di" total.
                                             Dim oGuarda = Sub() aVisti.Add(f.editCognome.Text & " " & f.RibbonEditBox_HomeSpostamento_Posizione.Text)
                                             oGuarda()
                                             f.RibbonButton_HomeSpostamento_Avanti.PerformClick() : oGuarda()
                                             f.RibbonButton_HomeSpostamento_Fine.PerformClick() : oGuarda()
                                             f.RibbonButton_HomeSpostamento_Indietro.PerformClick() : oGuarda()
                                             f.RibbonButton_HomeSpostamento_Inizio.PerformClick() : oGuarda()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        DoppioClic(oElenco.dgr)

        ' The five entries follow the moves: start on 1 of 3, Avanti to 2, Fine to 3, Indietro
        ' back to 2, Inizio back to 1.
        Assert.Equal({"Bianchi 1 di 3", "Rossi 2 di 3", "Verdi 3 di 3", "Rossi 2 di 3", "Bianchi 1 di 3"}, aVisti)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub FiltroDellElencoEApertura()
        ' Rossi and Bianchi keep the 1960-05-04 birth date from NuovoPaziente. Rossetti is moved
        ' to 1955, so the date filter can tell it apart from Rossi.
        NuovoPaziente("Rossi", "Mario")
        NuovoPaziente("Rossetti", "Lia")
        NuovoPaziente("Bianchi", "Luca")
        Esegui("UPDATE Paziente SET DataNascita = '1955-01-01 00:00:00' WHERE Cognome = 'Rossetti'")
        Dim sAperto As String = Nothing
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             sAperto = f.editCognome.Text
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        ' "ros" matches Rossi and Rossetti but not Bianchi, even though the filter text is lower
        ' case, giving 2.
        Filtra(oElenco.dgr, "Cognome", "ros")
        Assert.Equal("Totale Pazienti 2", oElenco.dgr.Caption)
        ' A date still being typed adds nothing to the filter.
        Filtra(oElenco.dgr, "Nato/a il", ">=01/01")
        Assert.Equal("Totale Pazienti 2", oElenco.dgr.Caption)
        ' The date is written in the current culture's short format, as a user would type it. ">="
        ' 1/1/1960 keeps Rossi (1960-05-04) and drops Rossetti (1955-01-01).
        Filtra(oElenco.dgr, "Nato/a il", ">=" & #1/1/1960#.ToShortDateString())
        Assert.Equal("Totale Pazienti 1", oElenco.dgr.Caption)

        ' With one row left, the double-click opens Rossi's record and the handler captures its
        ' surname.
        DoppioClic(oElenco.dgr)
        Assert.Equal("Rossi", sAperto)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub CartellaRicoveroERichiestaNellaScheda()
        ' Each lookup table gets a single row, which the asserts below take as ID 1.
        Esegui("INSERT INTO LTPrimariato (Codice, Descrizione) VALUES ('DER', 'Dermatologia')")
        Esegui("INSERT INTO LTRegime (Codice, Descrizione) VALUES ('DH', 'Day hospital')")
        Esegui("INSERT INTO LTTipoRichiesta (Codice, Descrizione) VALUES ('CC', 'Copia cartella')")
        Dim iID As Integer = NuovoPaziente("Verdi", "Anna")
        Dim sPrimariato As String = Nothing
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             ' Short names for the record's folder, admission and
                                             ' request grids.
                                             Dim gC As DataGridView = f.dgrCartelle, gV As DataGridView = f.dgrRicoveri, gR As DataGridView = f.dgrRichieste
                                             f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                             ' Typing a note into the empty folder grid starts a
                                             ' new folder; the number it gets, 0000000001, is
                                             ' checked after the form closes.
                                             Scrivi(gC, 0, "Note", "Armadio 1")
                                             ' Clicking the last line of the grid leaves row 0 and
                                             ' commits it. Clicking row 0 again makes it the
                                             ' current folder, so the admission written next is
                                             ' stored under it.
                                             Clic(gC, gC.RowCount - 1)
                                             Clic(gC, 0)
                                             ' The first admission has no discharge date, so
                                             ' leaving its row raises Messaggi(0), the only
                                             ' message of the test.
                                             Scrivi(gV, 0, "Primariato", "Dermatologia")
                                             Scrivi(gV, 0, "Regime", "Day hospital")
                                             ' VB date literals are month/day, so this is 10
                                             ' January 2026, and the discharge below is 20 January
                                             ' 2026.
                                             Scrivi(gV, 0, "Accettazione", #1/10/2026#.ToShortDateString())
                                             Clic(gV, gV.RowCount - 1)
                                             ' The same row is filled again, this time with a
                                             ' discharge date, so leaving it commits it without a
                                             ' message.
                                             Scrivi(gV, 0, "Primariato", "Dermatologia")
                                             Scrivi(gV, 0, "Regime", "Day hospital")
                                             Scrivi(gV, 0, "Accettazione", #1/10/2026#.ToShortDateString())
                                             Scrivi(gV, 0, "Dimissione", #1/20/2026#.ToShortDateString())
                                             Clic(gV, gV.RowCount - 1)
                                             Clic(gV, 0)
                                             ' FormattedValue shows the description, while the
                                             ' admission stores the lookup ID (checked as
                                             ' IDPrimariato = 1).
                                             sPrimariato = gV.Rows(0).Cells("Primariato").FormattedValue
                                             ' The request is written on the admission just saved.
                                             ' NumeroCopie is never typed and is checked as 1
                                             ' below.
                                             Scrivi(gR, 0, "Tipo richiesta", "Copia cartella")
                                             Scrivi(gR, 0, "Richiedente", "Avv. Neri")
                                             Clic(gR, gR.RowCount - 1)
                                             ' Annulla comes after every row was committed, and
                                             ' the asserts below still find all three rows in the
                                             ' tables.
                                             f.RibbonButton_HomeAzione_Annulla.PerformClick()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        DoppioClic(oElenco.dgr)

        Assert.StartsWith("Scheda non valida." & vbCrLf & "La data di dimissione non può essere vuota.", oFinestre.Messaggi(0))
        Assert.Equal(1, oFinestre.Messaggi.Count)
        Assert.Equal("0000000001", Esegui("SELECT Cartella_Numero FROM Paziente_Cartella WHERE IDPaziente = ? AND Note = 'Armadio 1'", iID))
        ' Only one folder exists, so no WHERE is needed.
        Dim iCartella As Object = Esegui("SELECT ID FROM Paziente_Cartella")
        ' The discharge is matched with LIKE on the day prefix because the stored value carries a
        ' time part.
        Dim iRicovero As Object = Esegui("SELECT ID FROM Paziente_Ricovero WHERE IDCartella = ? AND IDPrimariato = 1 AND IDRegime = 1 AND DataDimissione LIKE '2026-01-20%'", iCartella)
        Assert.NotNull(iRicovero)
        Assert.Equal("Dermatologia", sPrimariato)
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente_Richiesta WHERE IDRicovero = ? AND IDTipoRichiesta = 1 AND Richiedente = 'Avv. Neri' AND NumeroCopie = 1", iRicovero))
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub FrecceNelleTendineDellaSecondaRiga()
        ' In insertion order, DER and DH get ID 1 and ALL and RO get ID 2.
        Esegui("INSERT INTO LTPrimariato (Codice, Descrizione) VALUES ('DER', 'Dermatologia'), ('ALL', 'Allergologia')")
        Esegui("INSERT INTO LTRegime (Codice, Descrizione) VALUES ('DH', 'Day hospital'), ('RO', 'Ordinario')")
        Dim iID As Integer = NuovoPaziente("Verdi", "Anna")
        Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (?, '0000000001')", iID)
        ' The existing admission has both lookups at ID 1, so row 1 of the admission grid is the
        ' empty line for a new row.
        Esegui("INSERT INTO Paziente_Ricovero (IDPaziente, IDCartella, IDPrimariato, IDRegime, DataAccettazione, DataDimissione) " &
               "VALUES (?, 1, 1, 1, '2026-01-01 00:00:00', '2026-01-02 00:00:00')", iID)
        Dim aScelti As New List(Of String)
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             Dim gV As DataGridView = f.dgrRicoveri
                                             f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                             f.C1DockingTab1.SelectedIndex = 1
                                             ' Selecting the folder fills the admission grid with
                                             ' its admission.
                                             Clic(f.dgrCartelle, 0)
                                             For Each sColonna As String In {"Primariato", "Regime"}
                                                 ' For each dropdown column: click the cell on the
                                                 ' new row, press F2 to open its editor, press Down
                                                 ' twice, then read the editor text.
                                                 Clic(gV, 1, sColonna)
                                                 Premi(gV, Keys.F2)
                                                 Premi(gV, Keys.Down)
                                                 Premi(gV, Keys.Down)
                                                 ' The expected Dermatologia and Ordinario fit lists
                                                 ' sorted by description. From an empty cell, two
                                                 ' Downs pass Allergologia to reach Dermatologia (ID
                                                 ' 1), and pass Day hospital to reach Ordinario (ID
                                                 ' 2).
                                                 aScelti.Add(gV.EditingControl.Text)
                                             Next
                                             Scrivi(gV, 1, "Accettazione", #3/1/2026#.ToShortDateString())
                                             Scrivi(gV, 1, "Dimissione", #3/5/2026#.ToShortDateString())
                                             ' Clicking row 0 leaves the new row and commits it;
                                             ' with both dates filled, no message appears.
                                             Clic(gV, 0)
                                             f.RibbonButton_HomeAzione_Annulla.PerformClick()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        DoppioClic(oElenco.dgr)

        Assert.Empty(oFinestre.Messaggi)
        Assert.Equal({"Dermatologia", "Ordinario"}, aScelti)
        ' IDRegime 2 matches only the new admission, since the existing one has regime 1.
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente_Ricovero WHERE IDPrimariato = 1 AND IDRegime = 2 AND DataDimissione LIKE '2026-03-05%'"))
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub MenuDelleGriglieDellaScheda()
        ' Folder 1 holds both admissions, and admission 1 holds the request. Folder 2 and
        ' admission 2 are empty, so each grid has one row that can be deleted and one that cannot.
        Dim iID As Integer = NuovoPaziente("Verdi", "Anna")
        Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (?, '0000000001')", iID)
        Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (?, '0000000002')", iID)
        Esegui("INSERT INTO Paziente_Ricovero (IDPaziente, IDCartella, IDPrimariato, IDRegime) VALUES (?, 1, 1, 1)", iID)
        Esegui("INSERT INTO Paziente_Ricovero (IDPaziente, IDCartella, IDPrimariato, IDRegime) VALUES (?, 1, 1, 1)", iID)
        Esegui("INSERT INTO Paziente_Richiesta (IDPaziente, IDCartella, IDRicovero, IDTipoRichiesta, DataRichiesta, DataConsegna, Richiedente, Spedita, Delega) " &
               "VALUES (?, 1, 1, 1, '2026-03-01 00:00:00', '2026-03-02 00:00:00', 'Avv. Neri', 0, 0)", iID)
        oFinestre.Quando(Of FrmPaziente)(Sub(f)
                                             f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                             Clic(f.dgrCartelle, 0)
                                             ' Folder 1 still has admissions, so this delete gives
                                             ' a confirmation and then a refusal.
                                             f.tsmiCartelle_Cancella.PerformClick()
                                             Clic(f.dgrRicoveri, 0)
                                             ' Admission 1 still has the request, so again a
                                             ' confirmation and then a refusal.
                                             f.tsmiRicoveri_Cancella.PerformClick()
                                             Clic(f.dgrRichieste, 0)
                                             ' Clears the request's delivery date; the message
                                             ' list shows no prompt for it.
                                             f.tsmiRichieste_AnnullaData_ConsegnataIl.PerformClick()
                                             Clic(f.dgrRicoveri, 1)
                                             ' Admission 2 has no requests, so after its
                                             ' confirmation it is deleted, leaving one admission.
                                             f.tsmiRicoveri_Cancella.PerformClick()
                                             Clic(f.dgrCartelle, 1)
                                             ' Folder 2 has no admissions, so after its
                                             ' confirmation it is deleted, leaving only folder
                                             ' 0000000001.
                                             f.tsmiCartelle_Cancella.PerformClick()
                                             ' The asserts below still find the deletes and the
                                             ' cleared date after this Annulla.
                                             f.RibbonButton_HomeAzione_Annulla.PerformClick()
                                             f.Close()
                                         End Sub)
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        DoppioClic(oElenco.dgr)

        Assert.Equal({"Sei sicuro di voler procedere alla cancellazione?", "Non è possibile cancellare una cartella con dei ricoveri." & vbCrLf & "Cancellare prima tutti i ricoveri.",
                      "Sei sicuro di voler procedere alla cancellazione?", "Non è possibile cancellare un ricovero con delle richieste." & vbCrLf & "Cancellare prima tutte le richieste.",
                      "Sei sicuro di voler procedere alla cancellazione?", "Sei sicuro di voler procedere alla cancellazione?"}, oFinestre.Messaggi)
        Assert.Equal(DBNull.Value, Esegui("SELECT DataConsegna FROM Paziente_Richiesta"))
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM Paziente_Ricovero"))
        Assert.Equal("0000000001", Esegui("SELECT Cartella_Numero FROM Paziente_Cartella"))
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub AnteprimaDelleColonneScelte()
        NuovoPaziente("Verdi", "Anna")
        Dim oElenco As FrmPaziente_Elenco = ApriElenco()
        Dim aColonne As New List(Of String)
        ' The print button opens the column chooser first and the preview after it, so this
        ' handler runs before the preview's.
        oFinestre.Quando(Of FrmSelezionaColonne)(Sub(f)
                                                     ' Every listed column name is collected; the first
                                                     ' four are checked below.
                                                     For Each oVoce As ListViewItem In f.lvSelezionaColonna.Items
                                                         aColonne.Add(oVoce.Text)
                                                     Next
                                                     ' Unchecks the second entry, Cognome.
                                                     f.lvSelezionaColonna.Items(1).Checked = False
                                                     f.btnSeleziona.PerformClick()
                                                 End Sub)
        oFinestre.Quando(Of PrintPreviewDialog)(Sub(f)
                                                    For Each sColonna As String In {"ID", "Cognome", "Nome"}
                                                        ' Visibility is read while the preview is open, so
                                                        ' it shows the choice as applied to the grid.
                                                        aColonne.Add(sColonna & "=" & oElenco.dgr.Splits(0).DisplayColumns(sColonna).Visible)
                                                    Next
                                                    f.Close()
                                                End Sub)
        oElenco.RibbonButton_HomeStampa_Anteprima.PerformClick()

        Assert.Equal({"ID", "Cognome", "Nome", "Nato/a il"}, aColonne.GetRange(0, 4))
        ' The last three entries come from the preview: ID and Cognome hidden, Nome shown.
        Assert.Equal({"ID=False", "Cognome=False", "Nome=True"}, aColonne.GetRange(aColonne.Count - 3, 3))
        ' Once the preview closes, Cognome is visible again, so the choice held only for the
        ' printout.
        Assert.True(oElenco.dgr.Splits(0).DisplayColumns("Cognome").Visible)
        oElenco.Close()
    End Sub

End Class
