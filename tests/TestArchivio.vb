''' <summary>
''' The archive through the Jet stand-in: the program's own data code on a database made from the
''' shipped schema.
''' </summary>
Public Class TestArchivio
    Inherits ProvaArchivio

    ''' <summary>
    ''' VB runs field initializers after MyBase.New, so PreparaArchivio has already set
    ''' sConnectionStringDBServer when Connessione reads it.
    ''' </summary>
    Private ReadOnly dc As Object = Connessione()

    <Fact>
    Public Sub UtenteAccedeECambiaLePassword()
        Dim iID As Integer = CreaUtente("rossi", "segreta", 1, 15)
        Dim oUser As New Users With {.dc = dc}

        Assert.True(oUser.IsLogin("rossi", "segreta"))
        ' Both the username's case and the password differ from the stored ones here.
        Assert.False(oUser.IsLogin("ROSSI", "sbagliata"))
        oUser.GetLogin("rossi")
        ' GetLogin sets the global iUser_ID to the ID that CreaUtente returned.
        Assert.Equal(iID, iUser_ID)
        ' Both changes come after GetLogin, and the next IsLogin checks show that they applied to
        ' rossi.
        Assert.True(oUser.SetPassword("Utente", "nuova"))
        Assert.True(oUser.SetPassword("Dispositiva", "conferma"))

        Assert.True(oUser.IsLogin("rossi", "nuova"))
        Assert.False(oUser.IsLogin("rossi", "segreta"))
        ' CreaUtente stores PasswordDispositiva as '', so a value other than '' shows that the
        ' second SetPassword wrote it.
        Assert.NotEqual("", Esegui("SELECT PasswordDispositiva FROM Personale WHERE ID = ?", iID))
    End Sub

    <Fact>
    Public Sub DataTableComuniUnisceLeDescrizioni()
        Esegui("INSERT INTO Paziente (Cognome, Nome, Sesso) VALUES ('Bianchi', 'Anna', 'F')")
        Esegui("INSERT INTO LTRegime (Codice, Descrizione) VALUES ('DH', 'Day hospital')")
        CreaUtente("rossi", "segreta", 1, 15)

        Dim oComuni As New DataTableComuni(dc)

        ' A patient's description is built as surname, name, then sex in brackets.
        Assert.Equal("Bianchi Anna (F)", oComuni.dtPaziente.Rows(0)("Descrizione"))
        ' A staff member's description is Titolo followed by Nominativo, which CreaUtente sets to
        ' 'Dott.' and "Utente rossi".
        Assert.Equal("Dott. Utente rossi", oComuni.dtPersonale.Rows(0)("Descrizione"))
        Assert.Equal("Day hospital", oComuni.dtLTRegime.Rows(0)("Descrizione"))
    End Sub

    <Fact>
    Public Sub BloccoRigaRifiutatoAlSecondoUtente()
        Dim iIDUtente As Integer = CreaUtente("rossi", "segreta", 1, 15)
        Esegui("INSERT INTO Paziente (Cognome, Nome) VALUES ('Bianchi', 'Anna')")
        Dim iID As Integer = CInt(Esegui("SELECT ID FROM Paziente"))

        ' The first lock on a free row succeeds; while it is held, a lock under another user ID is
        ' refused.
        Assert.True(spLockRow(SQLDef_spLockRow(dc, "Paziente"), iID, iIDUtente))
        ' The other user ID does not need a row in Personale.
        Assert.False(spLockRow(SQLDef_spLockRow(dc, "Paziente"), iID, iIDUtente + 1))
        ' The holder is reported by Nominativo, not by Username.
        Assert.Equal("Utente rossi", spWhoLockRow(SQLDef_spWhoLockRow(dc, "Paziente"), iID))

        Assert.True(spUnLockRow(SQLDef_spUnLockRow(dc, "Paziente"), iID))
        ' After the unlock, the row is free again, so the other user ID can now take it.
        Assert.True(spLockRow(SQLDef_spLockRow(dc, "Paziente"), iID, iIDUtente + 1))
    End Sub

    <Fact>
    Public Sub ContatoreDaIlNumeroSeguente()
        ' On a fresh archive the counter starts at 1 and is padded with "0" to ten digits; the
        ' second call gives 2, so the value persists between calls.
        Assert.Equal("0000000001", GeneraContatore(dc, "CARTELLA", "Progressivo", "", "0"))
        Assert.Equal("0000000002", GeneraContatore(dc, "CARTELLA", "Progressivo", "", "0"))
    End Sub

    <Fact>
    Public Sub OgniAdapterRiempieIlSuoDataSet()
        Esegui("INSERT INTO Paziente (Cognome, Nome) VALUES ('Bianchi', 'Anna')")
        ' Each table starts empty, so the first row gets ID 1; the rows below link to each other
        ' through these IDs.
        Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (1, '0000000001')")
        Esegui("INSERT INTO Paziente_Ricovero (IDPaziente, IDCartella, IDPrimariato, IDRegime) VALUES (1, 1, 1, 1)")
        ' This request date falls inside the range that both list adapters are given below.
        Esegui("INSERT INTO Paziente_Richiesta (IDPaziente, IDCartella, IDRicovero, IDTipoRichiesta, DataRichiesta, Spedita) VALUES (1, 1, 1, 1, '2026-03-02 10:00:00', 1)")
        CreaUtente("rossi", "segreta", 1, 15)
        For Each sLT As String In {"LTPrimariato", "LTRegime", "LTTipoRichiesta"}
            Esegui("INSERT INTO " & sLT & " (Codice, Descrizione) VALUES ('1', 'Uno')")
        Next

        Dim oDB As New DBDataSource
        oDB.dcDBArchCartelle.ConnectionString = sConnectionStringDBServer
        ' Each of these three adapters filters by a single leading parameter, set here to the
        ' linked rows' ID.
        oDB.daPaziente_Cartella.SelectCommand.Parameters(0).Value = 1
        oDB.daPaziente_Ricovero.SelectCommand.Parameters(0).Value = 1
        oDB.daPaziente_Richiesta.SelectCommand.Parameters(0).Value = 1
        ' Both list adapters take a date range as their first two parameters.
        For Each da In {oDB.daPaziente_Richiesta_Elenco, oDB.daPaziente_Richiesta_ElencoDaUltimare}
            da.SelectCommand.Parameters(0).Value = #1/1/2026#
            da.SelectCommand.Parameters(1).Value = #12/31/2026#
        Next

        Dim aCoppie As Object()() = {
            New Object() {oDB.daPaziente, New dsPaziente}, New Object() {oDB.daPaziente_Cartella, New dsPaziente_Cartella},
            New Object() {oDB.daPaziente_Ricovero, New dsPaziente_Ricovero}, New Object() {oDB.daPaziente_Richiesta, New dsPaziente_Richiesta},
            New Object() {oDB.daPersonale, New dsPersonale}, New Object() {oDB.daLTPrimariato, New dsLTPrimariato},
            New Object() {oDB.daLTRegime, New dsLTRegime}, New Object() {oDB.daLTTipoRichiesta, New dsLTTipoRichiesta},
            New Object() {oDB.daPaziente_Richiesta_Elenco, New dsPaziente_Richiesta_Elenco},
            New Object() {oDB.daPaziente_Richiesta_ElencoDaUltimare, New dsPaziente_Richiesta_Elenco}}
        For Each aCoppia As Object() In aCoppie
            ' Option Strict is off, so each Object element converts implicitly to its typed
            ' dataset and adapter.
            Dim ds As DataSet = aCoppia(1)
            LoadDataSet(aCoppia(0), ds)
            ' Each adapter's query must match exactly the one row written above.
            Assert.Equal(1, ds.Tables(0).Rows.Count)
        Next
    End Sub

End Class
