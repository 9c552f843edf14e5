''' <summary>
''' Staff and users: the list (FrmPersonale_Elenco) and the record (FrmPersonale), through their own
''' ribbon buttons.
''' </summary>
Public Class TestPersonale
    Inherits ProvaDalPrincipale

    ''' <summary>
    ''' Fills the fields and saves, with the "new protocol" permission as the only box ticked. Each
    ''' call reuses the same open form.
    ''' </summary>
    Private Shared Sub Compila(ByVal f As FrmPersonale, ByVal sUsername As String)
        f.editTitolo.Text = "Dott."
        f.editNominativo.Text = "Neri Carlo"
        f.editUsername.Text = sUsername
        f.editPassword.Text = "pw1"
        f.chkAutorizzazioneProtocollo_Nuovo.Checked = True
        f.RibbonButton_HomeAzione_Registra.PerformClick()
    End Sub

    <Fact>
    Public Sub NuovoUtenteAccedeConLaSuaPassword()
        oFinestre.Quando(Of FrmPersonale)(Sub(f)
                                              ' The first save fails because the username rossi is
                                              ' already taken, which is the one message. The
                                              ' second save, on the same form, goes through as
                                              ' neri.
                                              Compila(f, "rossi")
                                              Compila(f, "neri")
                                              f.Close()
                                          End Sub)
        Dim oElenco As New FrmPersonale_Elenco
        oElenco.Show()
        oElenco.RibbonButton_HomeAzione_Nuovo.PerformClick()

        Assert.Equal("Errori riscontrati nella scheda:" & vbCrLf & vbCrLf & "- Username già utilizzato;" & vbCrLf, oFinestre.Messaggi(0))
        Assert.Equal(1, oFinestre.Messaggi.Count)
        ' The stored password differs from the typed pw1, yet IsLogin below accepts pw1.
        Assert.NotEqual("pw1", Esegui("SELECT Password FROM Personale WHERE Username = 'neri'"))
        ' Autorizzazione 1 comes from the single permission box that Compila ticks.
        Assert.Equal(1L, Esegui("SELECT Autorizzazione FROM Personale WHERE Username = 'neri'"))
        Dim oUser As New Users With {.dc = Connessione()}
        Assert.True(oUser.IsLogin("neri", "pw1"))
        Assert.Equal("neri", oUser.GetLogin("neri").Identity.Name)
        ' Two rows: the user already present and the new user neri.
        Assert.Equal(2, oElenco.dgr.Splits(0).Rows.Count)
        oElenco.Close()
    End Sub

    <Fact>
    Public Sub ModificaECancellaUtente()
        Dim iID As Integer = CreaUtente("neri", "pw1", 1, 1)
        Dim lBloccata As Object = Nothing, sSalvato As Object = Nothing, bCancella As Boolean = False
        oFinestre.Quando(Of FrmPersonale)(Sub(f)
                                              ' Inizio puts the form on the first record, which is
                                              ' the neri row that the asserts check by ID.
                                              f.RibbonButton_HomeSpostamento_Inizio.PerformClick()
                                              If bCancella Then
                                                  f.RibbonButton_HomeAzione_Cancella.PerformClick()
                                              Else
                                                  f.RibbonButton_HomeAzione_Modifica.PerformClick()
                                                  ' Read while the edit is open, so it holds the
                                                  ' logged-in user's ID.
                                                  lBloccata = Esegui("SELECT Lock_IDUsers FROM Personale WHERE ID = ?", iID)
                                                  f.editNominativo.Text = "Neri Carla"
                                                  f.RibbonButton_HomeAzione_Registra.PerformClick()
                                                  ' The Lock_IDUsers = 0 condition makes this return
                                                  ' the name only if the save also released the lock.
                                                  sSalvato = Esegui("SELECT Nominativo FROM Personale WHERE ID = ? AND Lock_IDUsers = 0", iID)
                                              End If
                                              f.Close()
                                          End Sub)
        Dim oElenco As New FrmPersonale_Elenco
        oElenco.Show()
        DoppioClic(oElenco.dgr)
        ' Captured between the two visits, so the totals before and after the delete can be
        ' compared.
        Dim sTotale As String = oElenco.dgr.Caption
        ' The delete comes in a visit of its own, with no save before it.
        bCancella = True
        DoppioClic(oElenco.dgr)

        Assert.Equal({"Sei sicuro di voler Cancellare la scheda?"}, oFinestre.Messaggi)
        Assert.Equal(CLng(iIDUtente), lBloccata)
        Assert.Equal("Neri Carla", sSalvato)
        Assert.Equal(0L, Esegui("SELECT COUNT(*) FROM Personale WHERE ID = ?", iID))
        Assert.Equal({"Totale personale 2", "Totale personale 1"}, {sTotale, oElenco.dgr.Caption})
        oElenco.Close()
    End Sub

End Class
