Imports System.IO

''' <summary>
''' The request list (Archivio › Richieste): the period, "Da ultimare", the filter bar and the
''' context-menu actions on the rows the user selects.
''' </summary>
Public Class TestRichieste
    Inherits ProvaDalPrincipale

    ''' <summary>
    ''' The current year, read once so that the setup and the asserts use the same value.
    ''' </summary>
    Private Shared ReadOnly iAnno As Integer = Now.Year

    Public Sub New()
        ' Setup passed to the base class: one patient, folder and admission, all ID 1, then three
        ' requests that get IDs 1 to 3 in insert order.
        MyBase.New(Sub()
                       Esegui("INSERT INTO LTTipoRichiesta (Codice, Descrizione) VALUES ('CC', 'Copia cartella')")
                       Esegui("INSERT INTO Paziente (Cognome, Nome) VALUES ('Verdi', 'Anna')")
                       Esegui("INSERT INTO Paziente_Cartella (IDPaziente, Cartella_Numero) VALUES (1, '0000000001')")
                       Esegui("INSERT INTO Paziente_Ricovero (IDPaziente, IDCartella, IDPrimariato, IDRegime) VALUES (1, 1, 1, 1)")
                       ' Request 1 is from this year, not completed, for Avv. Neri; request 2 is
                       ' from this year, completed 10 April; request 3 is from last year, not
                       ' completed.
                       Richiesta(iAnno & "-03-01", Nothing, "Avv. Neri")
                       Richiesta(iAnno & "-04-01", iAnno & "-04-10 00:00:00", "Paziente")
                       Richiesta(iAnno - 1 & "-05-01", Nothing, "Paziente")
                   End Sub)
    End Sub

    ''' <summary>
    ''' The bolla date equals the request date and its number is always B1. Passing Nothing for
    ''' sUltimata leaves DataUltimata empty, as the later DBNull asserts show.
    ''' </summary>
    Private Shared Sub Richiesta(ByVal sData As String, ByVal sUltimata As String, ByVal sRichiedente As String)
        Esegui("INSERT INTO Paziente_Richiesta (IDPaziente, IDCartella, IDRicovero, IDTipoRichiesta, DataRichiesta, DataUltimata, NumeroCopie, " &
               "Bolla_Data, Bolla_Numero, Richiedente, Spedita, Delega) VALUES (1, 1, 1, 1, ?, ?, 1, ?, 'B1', ?, 0, 0)",
               sData & " 00:00:00", sUltimata, sData & " 00:00:00", sRichiedente)
    End Sub

    <Fact>
    Public Sub ElencoPerPeriodoDaUltimareEFiltro()
        Dim aTotali As New List(Of String)
        oFinestre.Quando(Of FrmRichiesta_Elenco)(Sub(f)
                                                     ' In the default view the period is this year and Da
                                                     ' ultimare is ticked, so only request 1 counts.
                                                     aTotali.Add(f.dgr.Caption)
                                                     ' Unticking Da ultimare adds request 2, the
                                                     ' completed one from this year.
                                                     f.RibbonCheckBox_HomeAzione_DaUltimare.Checked = False
                                                     aTotali.Add(f.dgr.Caption)
                                                     f.RibbonEditBox_HomeAzione_DataDal.Text = "non una data"
                                                     f.RibbonButton_HomeAzione_Ricerca.PerformClick()
                                                     ' After a search with text that is not a date, the
                                                     ' box shows 1 January of the current year.
                                                     aTotali.Add(f.RibbonEditBox_HomeAzione_DataDal.Text)
                                                     f.RibbonEditBox_HomeAzione_DataDal.Text = DateSerial(iAnno - 1, 1, 1).ToShortDateString()
                                                     ' From 1 January of last year, all three requests
                                                     ' fall in range.
                                                     f.RibbonButton_HomeAzione_Ricerca.PerformClick()
                                                     aTotali.Add(f.dgr.Caption)
                                                     ' "paz" matches requests 2 and 3, whose requester is
                                                     ' Paziente.
                                                     Filtra(f.dgr, "Richiedente", "paz")
                                                     aTotali.Add(f.dgr.Caption)
                                                     ' The cell holds the type ID 1, while its formatted
                                                     ' value is the description.
                                                     aTotali.Add(f.dgr(0, "Tipo richiesta") & " " & CType(f.dgr, DataGridView).Rows(0).Cells("Tipo richiesta").FormattedValue)
                                                     f.Close()
                                                 End Sub)
        oPrincipale.RibbonButton_Archivio_Richieste.PerformClick()

        Assert.Equal({"Totale richieste 1", "Totale richieste 2", DateSerial(iAnno, 1, 1).ToShortDateString(), "Totale richieste 3",
                      "Totale richieste 2", "1 Copia cartella"}, aTotali)
        Assert.Empty(oFinestre.Messaggi)
    End Sub

    <Fact>
    Public Sub UltimateOggiAnnullaDataECancellaSulleRigheScelte()
        Dim aUltimate As Object = Nothing
        oFinestre.Quando(Of FrmRichiesta_Elenco)(Sub(f)
                                                     Dim g As DataGridView = f.dgr
                                                     f.RibbonCheckBox_HomeAzione_DaUltimare.Checked = False
                                                     ' With Da ultimare off, rows 0 and 1 are requests 1
                                                     ' and 2, the two from this year; both are selected.
                                                     Clic(g, 0)
                                                     g.Rows(1).Selected = True
                                                     f.tsmiRichieste_UltimateOggi.PerformClick()
                                                     ' Dates in these tests are stored as "yyyy-MM-dd
                                                     ' HH:mm:ss" text, so a bare date of today sorts
                                                     ' before any time on that day. The expected 2 are
                                                     ' the two selected rows.
                                                     aUltimate = Esegui("SELECT COUNT(*) FROM Paziente_Richiesta WHERE DataUltimata >= ?", Today.ToString("yyyy-MM-dd"))
                                                     Clic(g, 0)
                                                     ' Clears the completion date of request 1 only, with
                                                     ' no prompt.
                                                     f.tsmiRichieste_AnnullaData_UltimataIl.PerformClick()
                                                     Clic(g, 1)
                                                     ' Deletes request 2 after the one confirmation;
                                                     ' request 3 was never selected and keeps an empty
                                                     ' date.
                                                     f.tsmiRichieste_Cancella.PerformClick()
                                                     f.Close()
                                                 End Sub)
        oPrincipale.RibbonButton_Archivio_Richieste.PerformClick()

        Assert.Equal(2L, aUltimate)
        Assert.Equal({"Sei sicuro di voler procedere alla cancellazione?"}, oFinestre.Messaggi)
        Assert.Equal(DBNull.Value, Esegui("SELECT DataUltimata FROM Paziente_Richiesta WHERE ID = 1"))
        Assert.Equal(0L, Esegui("SELECT COUNT(*) FROM Paziente_Richiesta WHERE ID = 2"))
        Assert.Equal(DBNull.Value, Esegui("SELECT DataUltimata FROM Paziente_Richiesta WHERE ID = 3"))
    End Sub

    <Fact>
    Public Sub FoglioDelegaConINumeriDellaBolla()
        ' The template is an RTF file with bracketed placeholders; CreateDirectory does nothing if
        ' the folder already exists.
        Directory.CreateDirectory("data/Locale/Word")
        File.WriteAllText("data/Locale/Word/Prova.doc", "{\rtf1\ansi Delego [NOMINATIVO], bolla n. [BOLLA_NUMERO] del [BOLLA_DATA].\par}")
        ' Removes any output left by an earlier run, so the read below sees this run's file;
        ' File.Delete raises nothing when the file is missing.
        File.Delete("data/Locale/Word/Temp_Prova.doc")
        ' Presets the full template path that the file choice will return.
        oFinestre.ScegliFile(Path.GetFullPath("data/Locale/Word/Prova.doc"))
        oFinestre.Quando(Of FrmRichiesta_Elenco)(Sub(f)
                                                     ' No row is selected yet, so this click only
                                                     ' produces "Nessuna riga selezionata.".
                                                     f.tsmiRichieste_StampaFoglioDelega.PerformClick()
                                                     ' In the default view the only row is request 1:
                                                     ' patient Verdi Anna, bolla B1 dated 1 March of this
                                                     ' year.
                                                     Clic(f.dgr, 0)
                                                     f.tsmiRichieste_StampaFoglioDelega.PerformClick()
                                                     f.Close()
                                                 End Sub)
        oPrincipale.RibbonButton_Archivio_Richieste.PerformClick()

        Assert.Equal("Nessuna riga selezionata.", oFinestre.Messaggi(0))
        ' The placeholders are replaced by the patient's name, the bolla number and the bolla date
        ' in short date format, and the result is written to "Temp_" plus the template's name.
        Assert.Equal("{\rtf1\ansi Delego Verdi Anna, bolla n. B1 del " & DateSerial(iAnno, 3, 1).ToShortDateString() & ".\par}",
                     File.ReadAllText("data/Locale/Word/Temp_Prova.doc"))
    End Sub

End Class
