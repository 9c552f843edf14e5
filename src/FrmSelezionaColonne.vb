''' <summary>
''' Lists each visible column of the grid's first split as a checked item, then closes as a dialog
''' returning OK or Cancel to whoever showed it.
''' </summary>
Public Class FrmSelezionaColonne
    ''' <summary>
    ''' Must be set before the form is shown, since Load reads Splits(0) from it.
    ''' </summary>
    Public dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Me.lvSelezionaColonna.BeginUpdate()
        Me.lvSelezionaColonna.Items.Clear()

        For i = 0 To dgr.Splits(0).DisplayColumns.Count - 1
            ' Hidden columns are skipped, so items appear in display order, visible ones only.
            If dgr.Splits(0).DisplayColumns(i).Visible = True Then
                Dim item As New ListViewItem(dgr.Splits(0).DisplayColumns(i).Name)
                item.Checked = True
                Me.lvSelezionaColonna.Items.Add(item)
            End If
        Next i
        Me.lvSelezionaColonna.EndUpdate()
    End Sub

    Private Sub btnSeleziona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleziona.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
