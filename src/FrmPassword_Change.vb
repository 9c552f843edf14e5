' Lets the user enter a new password twice. When both entries match, it passes sTipoPassword and
' the new text to Users.SetPassword over a connection built from sConnectionStringDBServer.
' Success ends the whole application so the user logs in again with the new password.
Imports System.Data.OleDb

Public Class FrmPassword_Change

    ''' <summary>
    ''' Passed unchanged to SetPassword; the caller sets it before showing the form.
    ''' </summary>
    Public sTipoPassword As String

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        Dim dc As OleDbConnection
        Dim objUsers As Users

        dc = New OleDbConnection
        objUsers = New Users

        dc.ConnectionString = sConnectionStringDBServer
        ' The connection is handed to Users unopened; this form never opens or closes it itself.
        objUsers.dc = dc

        ' A mismatch only shows a message: nothing is saved and DialogResult is not changed.
        If Me.editPassword_New1.Text = Me.editPassword_New2.Text Then
            If objUsers.SetPassword(sTipoPassword, Me.editPassword_New1.Text) Then
                MessageBox.Show("Password aggiornata." & vbCrLf & _
                                "Per completare la procedura, riaccedere con la nuova password.", _
                                        "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Application.Exit()
            Else
                MessageBox.Show("Password non aggiornata. Errore in fase di aggiornamento", _
                                        "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Else
            MessageBox.Show("Le due password sono diverse.", _
                            "Attenzine", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
