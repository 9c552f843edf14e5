''' <summary>
''' Lists patients in a grid and opens a detail form to add or edit one. On load it fills dsPaziente
''' through the shared adapter and connection from oDBDataSource, then closes the connection. The
''' detail form gets that same connection, adapter, table and grid, and sets bEffettuataModifica
''' when something changed; only then is the list re-sorted by surname and name and its caption
''' recounted. When the grid's filter changes, a new BindingSource filter is built and the caption
''' is refreshed.
''' </summary>
Public Class FrmPaziente_Elenco

    Dim oDataConnection As OleDb.OleDbConnection
    Dim daPaziente As OleDb.OleDbDataAdapter

    Dim oFrmStato As FrmStato

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        oFrmStato = New FrmStato
        oFrmStato.Show("Attendere prego", _
                       "Inizializzazione in corso ...", "")

        ' The connection and adapter are shared objects, so the connection string must be set
        ' before Open. The connection is closed in Finally, so later detail forms receive it
        ' closed.
        oDataConnection = oDBDataSource.dcDBArchCartelle
        daPaziente = oDBDataSource.daPaziente
        oDataConnection.ConnectionString = sConnectionStringDBServer

        Try
            oDataConnection.Open()

            CaricaDataset()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            oDataConnection.Close()
            oFrmStato.Close()
            oFrmStato.Dispose()
        End Try

    End Sub

    Private Sub CaricaDataset()
        Try
            LoadDataSet(daPaziente, dsPaziente)
            DataGrid_Aggiorna()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub RibbonButton_HomeAzione_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeAzione_Nuovo.Click
        ' Bitwise And passes only when every bit of INSERIMENTO_PAZIENTE is set in the user's
        ' authorization mask.
        If (iUser_Autorizzazione And INSERIMENTO_PAZIENTE) = INSERIMENTO_PAZIENTE Then
            Dim oFrmPaziente As FrmPaziente
            oFrmPaziente = New FrmPaziente

            oFrmPaziente.oDataConnection = oDataConnection
            oFrmPaziente.oDataAdapter = daPaziente
            oFrmPaziente.oDataTable = dsPaziente.Paziente
            oFrmPaziente.dgr = dgr

            ' An ID of -1 asks the detail form for a new record rather than an existing row.
            oFrmPaziente.iID = -1

            oFrmPaziente.ShowDialog()

            If oFrmPaziente.bEffettuataModifica Then
                DataGrid_Aggiorna()
                bsPaziente.Sort = "Cognome, Nome"
            End If
        Else
            MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub RibbonButton_HomeStampa_Anteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Anteprima.Click
        ' Preview and print both call the same routine with the same title.
        StampaElenco(dgr, "Elenco Pazienti")
    End Sub

    Private Sub RibbonButton_HomeStampa_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeStampa_Stampa.Click
        StampaElenco(dgr, "Elenco Pazienti")
    End Sub

    Private Sub RibbonButton_HomeFinestra_Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton_HomeFinestra_Chiudi.Click
        Me.Close()
    End Sub

    Private Sub dgr_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgr.FilterChange
        DataGridFiltraPeriodo(bsPaziente, dgr, "")
    End Sub

    Private Sub dgr_FormatText(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FormatTextEventArgs) Handles dgr.FormatText
        ' Null cells and cells equal to 0 show as blank text. Any other value is shown unchanged.
        If (dgr.Item(e.Row, e.Column.Caption) Is DBNull.Value) OrElse dgr.Item(e.Row, e.Column.Caption) = 0 Then
            e.Value = ""
        Else
            e.Value = dgr.Item(e.Row, e.Column.Caption)
        End If

    End Sub

    Private Sub dgr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgr.DoubleClick
        Dim row As Integer
        ' The selection is reset to the current bookmark only. A bookmark of -1 means there is no
        ' current row, so no form opens.
        dgr.SelectedRows.Clear()
        dgr.SelectedRows.Add(dgr.Bookmark)
        If dgr.SelectedRows.Count > 0 AndAlso dgr.Bookmark <> -1 Then
            row = dgr.SelectedRows(0)
            Dim oFrmPaziente As FrmPaziente
            oFrmPaziente = New FrmPaziente

            oFrmPaziente.oDataConnection = oDataConnection
            oFrmPaziente.oDataAdapter = daPaziente
            oFrmPaziente.oDataTable = dsPaziente.Paziente
            oFrmPaziente.dgr = dgr

            ' The row's ID tells the detail form which patient to edit.
            oFrmPaziente.iID = dgr.Item(row, "ID")

            oFrmPaziente.ShowDialog()

            If oFrmPaziente.bEffettuataModifica Then
                bsPaziente.Sort = "Cognome, Nome"
                DataGrid_Aggiorna()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Joins the grid's own filter with an optional extra clause. For example, grid filter A and
    ''' extra B give "A AND B". An empty extra leaves A as it is, and an empty A gives just B.
    ''' </summary>
    Private Sub DataGridFiltraPeriodo(ByRef bs As BindingSource, ByVal dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal sFiltroAggiuntivo As String)
        Dim sFiltro As String
        sFiltro = FiltraDataGrid(dgr)
        If Not sFiltroAggiuntivo = "" Then
            sFiltro += IIf(Not sFiltro = "", " AND ", "")
            sFiltro += sFiltroAggiuntivo
        End If
        bs.Filter = sFiltro
        DataGrid_Aggiorna()
    End Sub

    Private Sub DataGrid_Aggiorna()
        ' Counts the rows shown in the first split, so the total reflects the current filter.
        dgr.Caption = "Totale Pazienti " + dgr.Splits(0).Rows.Count.ToString
    End Sub

End Class
