''' <summary>
''' Login through FrmLogin's own OK button, and the main window's rights for the user logged in.
''' </summary>
Public Class TestAccesso
    Implements IDisposable

    Private ReadOnly oFinestre As New Finestre

    Public Sub New()
        PreparaArchivio()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        oFinestre.Dispose()
    End Sub

    <Fact>
    Public Sub LoginConPasswordGiustaESbagliata()
        CreaUtente("rossi", "segreta", 1, 15)
        Dim sStato As String = Nothing
        oFinestre.Quando(Of MDIPrincipale)(Sub(f)
                                               sStato = f.StatuBar_RibbonLabelUtente.Text
                                               f.Close()
                                           End Sub)
        Dim oLogin As New FrmLogin
        oLogin.Show()

        oLogin.editUsername.Text = "rossi"
        oLogin.editPassword.Text = "sbagliata"
        oLogin.Ok.PerformClick()
        Assert.Null(sStato)
        oLogin.editPassword.Text = "segreta"
        oLogin.Ok.PerformClick()

        Assert.Equal("Utente connesso: rossi", sStato)
        Assert.Equal({"Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "rossi autenticato con successo!"}, oFinestre.Messaggi)
        Assert.True(oLogin.IsDisposed)
    End Sub

    <Fact>
    Public Sub GruppoDatabaseSoloPerAmministratore()
        Accedi(sUserNameAdmin)
        Dim oPrincipale As MDIPrincipale = ApriPrincipale()
        Assert.True(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        oPrincipale.Close()

        CreaUtente("rossi", "segreta", 1, 15)
        Accedi("rossi")
        oPrincipale = ApriPrincipale()
        Assert.False(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        oPrincipale.Close()
    End Sub

End Class
