''' <summary>
''' Runs the same database check as the other login form but passes the outcome to a modal caller
''' through DialogResult instead of opening the main window. It returns OK after a successful login,
''' Abort after the third failure, and Cancel from the button. The first two failures leave
''' DialogResult unset, so the dialog stays open for another try.
''' </summary>
Public Class FrmLogin2 : Inherits C1.Win.C1Ribbon.C1RibbonForm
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
            My.User.CurrentPrincipal = UserPrincipal
            System.Windows.Forms.MessageBox.Show(My.User.CurrentPrincipal.Identity.Name & " autenticato con successo!", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
            ' On a form shown with ShowDialog, this closes the form and returns OK to the caller,
            ' with the principal already set.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            intLoginAttempts = intLoginAttempts + 1
            If intLoginAttempts >= 3 Then
                System.Windows.Forms.MessageBox.Show("E' stato raggiunto il numero massimo di tentativi", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                ' Abort tells a lockout apart from a cancel; the counter lives only as long as
                ' this form instance, so a new instance starts at 0.
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            Else
                System.Windows.Forms.MessageBox.Show("Utente sconosciuto. Riprovare con un altro Nome Utente e Password", "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
