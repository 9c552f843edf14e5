' Keeps three linked grids (cartelle, then ricoveri, then richieste) in step. Each grid's
' selection handler stores the selected row's ID in a form-level field and loads the next grid's
' data. When there is no valid row, it zeroes the IDs for its own level and all lower levels and
' empties the lower grids.
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class FrmPaziente
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Attivting events"

    Private Sub dgrCartelle_SelChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrCartelle.SelChange

        ' Clearing and then adding the current bookmark makes the selection follow the cursor row,
        ' so SelectedRows(0) below is that row.
        Me.dgrCartelle.SelectedRows.Clear()
        Me.dgrCartelle.SelectedRows.Add(Me.dgrCartelle.Bookmark)
        If (Me.dgrCartelle.SelectedRows.Count > 0 AndAlso Me.dgrCartelle.Bookmark >= 0) Then
            Dim iRow As Integer = Me.dgrCartelle.SelectedRows(0)
            iIDCartella = Me.dgrCartelle(iRow, "ID")

            'vado a caricare i ricoveri
            CaricaDataSet_Ricoveri(iIDCartella)
        Else
            ' With no valid row, all three IDs are zeroed and both child grids emptied, so no
            ' stale ricovero or richiesta stays selected.
            iIDCartella = 0
            iIDRicovero = 0
            iIDRichiesta = 0
            Me.dgrRicoveri.Splits(0).Rows.Clear()
            Me.dgrRichieste.Splits(0).Rows.Clear()
        End If


    End Sub

    Private Sub dgrRicoveri_SelChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrRicoveri.SelChange
        Me.dgrRicoveri.SelectedRows.Clear()
        Me.dgrRicoveri.SelectedRows.Add(Me.dgrRicoveri.Bookmark)
        If (Me.dgrRicoveri.SelectedRows.Count > 0 AndAlso Me.dgrRicoveri.Bookmark >= 0) Then
            Dim iRow As Integer = Me.dgrRicoveri.SelectedRows(0)
            iIDRicovero = Me.dgrRicoveri(iRow, "ID")

            'vado a caricare le richieste
            CaricaDataSet_Richieste(iIDRicovero)

        Else
            ' Only this level and the level below are reset; iIDCartella keeps the parent
            ' selection.
            iIDRicovero = 0
            iIDRichiesta = 0
            Me.dgrRichieste.Splits(0).Rows.Clear()
        End If
    End Sub

    Private Sub dgrRichieste_SelChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles dgrRichieste.SelChange
        Me.dgrRichieste.SelectedRows.Clear()
        Me.dgrRichieste.SelectedRows.Add(Me.dgrRichieste.Bookmark)
        If (Me.dgrRichieste.SelectedRows.Count > 0 AndAlso Me.dgrRichieste.Bookmark >= 0) Then
            Dim iRow As Integer = Me.dgrRichieste.SelectedRows(0)
            iIDRichiesta = Me.dgrRichieste(iRow, "ID")
        Else
            ' Richieste is the last level, so only its own ID is reset.
            iIDRichiesta = 0
        End If
    End Sub


#End Region

End Class
