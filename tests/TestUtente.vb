''' <summary>
''' Strumenti › Password and Sistema › Utente attivo of the main window, as a logged-in user runs them.
''' </summary>
Public Class TestUtente
    Inherits ProvaDalPrincipale

    <Fact>
    Public Sub CambioPasswordUtente()
        ' The handler first saves two different new passwords, then corrects the second one and
        ' saves again, so the form sees a failed and then a successful attempt.
        oFinestre.Quando(Of FrmPassword_Change)(Sub(f)
                                                    f.editPassword_New1.Text = "nuova"
                                                    f.editPassword_New2.Text = "nuovo"
                                                    f.btnSalva.PerformClick()
                                                    f.editPassword_New2.Text = "nuova"
                                                    f.btnSalva.PerformClick()
                                                End Sub)
        ' Clicking the ribbon button opens the password form, which the handler registered above
        ' then fills in.
        oPrincipale.RibbonButton_StrumentiPassword_Cambia_PasswordUtente.PerformClick()

        ' The messages must come in this order: the mismatch warning first, then the success
        ' notice asking the user to log in again.
        Assert.Equal({"Le due password sono diverse.", "Password aggiornata." & vbCrLf & "Per completare la procedura, riaccedere con la nuova password."}, oFinestre.Messaggi)
        Assert.True(oPrincipale.IsDisposed)
        ' A fresh Users object on the test connection checks that the new password was actually
        ' stored, not just accepted by the form.
        Dim oUser As New Users With {.dc = Connessione()}
        Assert.True(oUser.IsLogin("rossi", "nuova"))
    End Sub

    <Fact>
    Public Sub PasswordDispositivaRifiutataAChiNonNeHa()
        oPrincipale.RibbonButton_StrumentiPassword_Cambia_PasswordDispositiva.PerformClick()
        Assert.Equal({"Operazione non consentita. L'utente non possiede una password dispositiva."}, oFinestre.Messaggi)
    End Sub

    <Fact>
    Public Sub CambiaUtenteApplicaIDiritti()
        ' Before the switch, the logged-in user's rights keep the database group hidden.
        Assert.False(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        oFinestre.Quando(Of FrmLogin2)(Sub(f)
                                           f.editUsername.Text = sUserNameAdmin
                                           f.editPassword.Text = sPasswordAdmin
                                           f.Ok.PerformClick()
                                       End Sub)
        oPrincipale.RibbonButton_SistemaUtenteAttivo_Cambia.PerformClick()

        Assert.True(oPrincipale.RibbonGroup_StrumentiDatabase.Visible)
        ' The status bar label must follow the user switch as well as the ribbon rights.
        Assert.Equal("Utente connesso: " & sUserNameAdmin, oPrincipale.StatuBar_RibbonLabelUtente.Text)
    End Sub

    <Fact>
    Public Sub TreTentativiFallitiChiudonoIlProgramma()
        oFinestre.Quando(Of FrmLogin2)(Sub(f)
                                           f.editUsername.Text = "rossi"
                                           ' All three wrong attempts happen inside one showing of
                                           ' the login form.
                                           For i As Integer = 1 To 3
                                               f.editPassword.Text = "sbagliata"
                                               f.Ok.PerformClick()
                                           Next
                                       End Sub)
        oPrincipale.RibbonButton_SistemaUtenteAttivo_Cambia.PerformClick()

        ' Index 2 is the third recorded message, the one raised after the third failure.
        Assert.Equal("E' stato raggiunto il numero massimo di tentativi", oFinestre.Messaggi(2))
        Assert.True(oPrincipale.IsDisposed)
    End Sub

End Class
