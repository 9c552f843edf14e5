''' <summary>
''' The code tables (Riferimenti › Lookup table › Primariati), opened from the main window.
''' </summary>
Public Class TestTabelleCodici
    Inherits ProvaDalPrincipale

    <Fact>
    Public Sub AggiungeModificaECancellaCodici()
        Dim iRighe As Integer, bAperta As Boolean
        oFinestre.Quando(Of FrmLookUpTable)(Sub(f)
                                                ' Each pass adds a code whose description is
                                                ' "Reparto " followed by the code.
                                                For Each s As String In {"DER", "CHI"}
                                                    f.RibbonButton_HomeAzione_Nuovo.PerformClick()
                                                    f.editCodice.Text = s
                                                    f.editDescrizione.Text = "Reparto " & s
                                                    f.RibbonButton_HomeAzione_Registra.PerformClick()
                                                Next
                                                ' Modifica acts on the current row, CHI, which was
                                                ' the last one saved.
                                                f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                                f.editDescrizione.Text = "Chirurgia"
                                                ' A click on the other row while editing leaves the edit as it is.
                                                Clic(f.dgr, 1)
                                                ' Saves the new description to CHI, as the final
                                                ' asserts show.
                                                f.RibbonButton_HomeAzione_Registra.PerformClick()
                                                ' An admission referring to CHI puts that code in
                                                ' use.
                                                Esegui("INSERT INTO Paziente_Ricovero (IDPrimariato, IDRegime) SELECT ID, 1 FROM LTPrimariato WHERE Codice = 'CHI'")
                                                ' The delete on CHI is confirmed and then refused,
                                                ' giving the first two messages.
                                                f.RibbonButton_HomeAzione_Cancella.PerformClick()
                                                ' Fine moves to DER, the other row, whose delete is
                                                ' confirmed and done, leaving iRighe at 1.
                                                f.RibbonButton_HomeSpostamento_Fine.PerformClick()
                                                f.RibbonButton_HomeAzione_Cancella.PerformClick()
                                                iRighe = f.dgr.Splits(0).Rows.Count
                                                ' Yes to saving a code with no description keeps the window open.
                                                f.RibbonButton_HomeAzione_Nuovo.PerformClick()
                                                ' The empty new code makes this Close ask to save
                                                ' while the reply is still the default one, and
                                                ' bAperta records whether the form stayed up.
                                                f.Close()
                                                bAperta = f.Visible
                                                ' No declines the second prompt and closes the form
                                                ' without saving.
                                                oFinestre.Risposta = DialogResult.No
                                                f.Close()
                                            End Sub)
        oPrincipale.RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati.PerformClick()

        Assert.Equal({"Sei sicuro di voler Cancellare la Scheda?", "Codice usato da altre tabelle. Cancellazione negata.",
                      "Sei sicuro di voler Cancellare la Scheda?", "Scheda non registrata. Registro i dati modificati?",
                      "Scheda non registrata. Registro i dati modificati?"}, oFinestre.Messaggi)
        Assert.True(bAperta)
        Assert.Equal(1, iRighe)
        Assert.Equal(1L, Esegui("SELECT COUNT(*) FROM LTPrimariato"))
        Assert.Equal("Chirurgia", Esegui("SELECT Descrizione FROM LTPrimariato WHERE Codice = 'CHI'"))
        ' The shared in-memory copy of the table also carries the new description.
        Assert.Equal("Chirurgia", dtComuni.dtLTPrimariato.Rows(0)("Descrizione"))
    End Sub

End Class
