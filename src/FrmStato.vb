''' <summary>
''' Shows a modeless status window with title, message and progress text, pumping pending messages
''' so it repaints at once.
''' </summary>
Public Class FrmStato

    Public Overloads Sub Show(ByVal sIntestazione As String, ByVal sMessaggio As String, ByVal sAvanzamento As String)
        Me.Text = sIntestazione
        Me.lblStato.Text = sMessaggio
        Me.lblAvanzamento.Text = sAvanzamento

        Me.Show()
        Application.DoEvents()
    End Sub

End Class
