Imports System.Data.OleDb

Module ModManagerDataSet

    ''' <summary>
    ''' Effetua l'Update del Datatset
    ''' </summary>
    ''' <param name="da">Dataadapter</param>
    ''' <param name="ds">Dataset</param>
    ''' <param name="bc">BindingManagerBase</param>
    ''' <remarks>Evitare di usare questo modulo se usati updateCommands (stored procedure)</remarks>
    Sub UpdateDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet, ByVal bc As BindingManagerBase)
    '{
        Dim dsChanges As New DataSet

        'Termina la modifica corrente
        bc.EndCurrentEdit()

        'Prova a verificare che sia stato effettuato un chnage nel dataset, se il dataset non ha cambiato nulla viene restituito 'Nothing'
        dsChanges = ds.GetChanges

        'Se ci sono modifiche allora fai l'update
        If Not dsChanges Is Nothing Then
            ' EndCurrentEdit above must run before GetChanges, or the edit still open in a bound
            ' control is left out of the save.
            Try

                'UPDATE DEL TABLE
                da.Update(dsChanges)

                'REALE SEGNALAZIONE REALE DI UN update AVVENUTA SOLO A QUESTO PUNTO- STO
                'MERGIO LE INFO DEL DATASET RITORNATO DALL'UPDATE IN QUELLO ATTUALE
                'PER "RECUPERARE" EVENTUALI MODIFICHE DOVUTE AI CONSTRAINTS
                ds.Merge(dsChanges)

                'MARCO TUTTI I TABLE COME ORIGINALI (ACCETTO MODIFICHE)
                ds.AcceptChanges()


            Catch ex As Exception
                Throw ex
            End Try
        End If

    End Sub

    Sub LoadDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)
    '{
    'Ricarica i dati nel dataset

        Dim dsNew As DataSet = New DataSet

        'Effettua la fill del nuovo dataset
        Try
            ' Filling a separate dataset first means ds is cleared only after a successful fill;
            ' on failure ds keeps its old data.
            FillDataSet(da, dsNew)

        Catch ex As Exception
            Throw ex
        End Try


        Try
            ds.Clear()
            ds.Merge(dsNew)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Sub FillDataSet(ByVal da As OleDbDataAdapter, ByRef ds As DataSet)
    '{
    'Effettua la fill disattivando i constraints
    'Ripristino al contrario il constraint in caso di errore

        ds.EnforceConstraints = False

        Try
            ' Constraints are off during Fill. Setting them back on in Finally checks all rows and
            ' throws if the loaded data breaks one, and they end up on even if they were off
            ' before.
            da.Fill(ds)

        Catch ex As Exception
            Throw ex

        Finally
            ds.EnforceConstraints = True

        End Try

    End Sub

End Module
