Imports System.Linq

''' <summary>
''' Login through FrmLogin's own OK button, and the main window's rights for the user logged in.
''' </summary>
Public Class TestAccesso
    Inherits ProvaArchivio

    ''' <summary>
    ''' Finestre only answers modal windows, so this action runs only if the login opens the main
    ''' window modally; it records the status bar text and then closes the window so the login can
    ''' finish.
    ''' </summary>
    <Fact>
    Public Sub LoginConPasswordGiustaESbagliata()
        CreaUtente("rossi", "segreta", 1, 15)
        Dim sStato As String = Nothing
        oFinestre.Quando(Of MDIPrincipale)(Sub(f)
                                               sStato = f.StatuBar_RibbonLabelUtente.Text
                                               f.Close()
                                           End Sub)
        ' The form is shown without a dialog of its own, so each PerformClick below runs the login
        ' synchronously, and its message boxes are answered by the timer's Yes.
        Dim oLogin As New FrmLogin
        oLogin.Show()

        oLogin.editUsername.Text = "nessuno"
        ' The three clicks produce the four message boxes asserted below, in that order.
        oLogin.Ok.PerformClick()
        oLogin.editUsername.Text = "rossi"
        oLogin.editPassword.Text = "sbagliata"
        oLogin.Ok.PerformClick()
        ' Neither failed attempt has opened the main window, so the action has not run yet.
        Assert.Null(sStato)
        oLogin.editPassword.Text = "segreta"
        oLogin.Ok.PerformClick()

        Assert.Equal("Utente connesso: rossi", sStato)
        Assert.Equal({"Utente non trovato", "Utente sconosciuto. Riprovare con un altro Nome Utente e Password",
                      "Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "rossi autenticato con successo!"}, oFinestre.Messaggi)
        ' A successful login disposes the login form once the main window has closed.
        Assert.True(oLogin.IsDisposed)
    End Sub

    <Fact>
    Public Sub GruppoDatabaseSoloPerAmministratore()
        ' Logs in the administrator account without CreaUtente adding it first.
        Accedi(sUserNameAdmin)
        Dim oPrincipale As MDIPrincipale = ApriPrincipale()
        Assert.True(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        oPrincipale.Close()

        CreaUtente("rossi", "segreta", 1, 15)
        Accedi("rossi")
        oPrincipale = ApriPrincipale()
        ' The same window hides the database group for rossi.
        Assert.False(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        oPrincipale.Close()
    End Sub

    <Fact>
    Public Sub OgniPulsanteApreLaSuaFinestra()
        Accedi(sUserNameAdmin)
        Dim oPrincipale As MDIPrincipale = ApriPrincipale()
        Dim aAperte As New List(Of String)
        ' Every "save?" question gets No, so closing the code-table windows stores nothing.
        oFinestre.Risposta = DialogResult.No
        Dim Annota = Sub(f As Form, s As String)
                         aAperte.Add(s)
                         f.Close()
                     End Sub
        oFinestre.Quando(Of FrmPaziente_Elenco)(Sub(f) Annota(f, f.dgr.Caption))
        oFinestre.Quando(Of FrmRichiesta_Elenco)(Sub(f) Annota(f, f.dgr.Caption))
        oFinestre.Quando(Of FrmPersonale_Elenco)(Sub(f) Annota(f, f.dgr.Caption))
        oFinestre.Quando(Of FrmLookUpTable)(Sub(f) Annota(f, f.Text))
        oFinestre.Quando(Of FrmPassword_Change)(Sub(f) Annota(f, f.sTipoPassword))
        oFinestre.Quando(Of FrmLogin2)(Sub(f) Annota(f, f.Text))
        With oPrincipale
            For Each b As C1.Win.C1Ribbon.RibbonButton In { .RibbonButton_Archivio_Pazienti, .RibbonButton_Archivio_Richieste, .RibbonButton_ArchivioAltro_Riferimenti_Personale,
                    .RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Primariati, .RibbonButton_ArchivioAltro_Riferimenti_LookupTable_Regimi,
                    .RibbonButton_ArchivioAltro_Riferimenti_LookupTable_TipoRichieste, .RibbonButton_StrumentiPassword_Cambia_PasswordUtente,
                    .RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva, .RibbonButton_SistemaUtenteAttivo_Cambia}
                ' Each click opens one modal window, which Annota records and closes, so aAperte
                ' follows the array's order.
                b.PerformClick()
            Next
            ' The archive is empty, so each list window shows a total of 0.
            Assert.Equal({"Totale Pazienti 0", "Totale richieste 0", "Totale personale 0", "Primariati", "Regimi", "Tipo richiesta", "Utente", "Dispositiva", "Login applicazione"}, aAperte)
            ' The empty code tables open on a new code, so closing them asks whether to save it.
            Assert.Equal(Enumerable.Repeat("Scheda non registrata. Registro i dati modificati?", 3), oFinestre.Messaggi)
            ' Closing the application disposes the main window, and Finestre.Dispose takes up the
            ' quit message it leaves queued.
            .RibbonButton_SistemaApplicazione_Chiudi.PerformClick()
        End With
        Assert.True(oPrincipale.IsDisposed)
    End Sub

End Class
