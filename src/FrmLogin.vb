''' <summary>
''' Checks the typed user name and password against the database through Users, using the shared
''' connection string from ModVarGlobali. On success the returned principal becomes the current
''' user, this form hides, and MDIPrincipale runs modally; when that window returns, the form closes
''' and the message loop ends. Failed attempts are counted in a field that lasts as long as the
''' form, and the third failure closes it.
''' </summary>
Public Class FrmLogin : Inherits C1.Win.C1Ribbon.C1RibbonForm
    Private intLoginAttempts As Integer

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok.Click
        Dim Con As New OleDb.OleDbConnection
        Dim User As New Users
        Dim UserPrincipal As System.Security.Principal.GenericPrincipal
        Dim sPassword As String
        Dim sUsername As String

        sUsername = editUsername.Text
        sPassword = editPassword.Text

        Con.ConnectionString = ModVarGlobali.sConnectionStringDBServer
        User.dc = Con

        If User.IsLogin(sUsername, sPassword) = True Then
            UserPrincipal = User.GetLogin(sUsername)
            ' Set before the message box so that Identity.Name shows the user who has just logged
            ' in.
            My.User.CurrentPrincipal = UserPrincipal
            System.Windows.Forms.MessageBox.Show(My.User.CurrentPrincipal.Identity.Name & " autenticato con successo!", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)

            ' Hidden rather than closed, because ShowDialog blocks here until the main window is
            ' closed.
            Me.Visible = False
            Dim FrmMainWindow As MDIPrincipale = New MDIPrincipale
            FrmMainWindow.ShowDialog()

            Me.Close()
            ' An Application.Exit inside the dialog (Chiudi, a new password) may already have closed
            ' this form, and its quit message ended only the dialog: the application's loop ends here.
            My.Application.ApplicationContext.MainForm = Nothing
            Application.ExitThread()
        Else
            ' Starting from 0, the first and second failures reach 1 and 2 and ask for a retry;
            ' the third reaches 3 and closes the form.
            intLoginAttempts = intLoginAttempts + 1
            If intLoginAttempts >= 3 Then
                System.Windows.Forms.MessageBox.Show("E' stato raggiunto il numero massimo di tentativi", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Me.Close()
            Else
                System.Windows.Forms.MessageBox.Show("Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
