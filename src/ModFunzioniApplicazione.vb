' Runs actions on the selected rows of a requests grid: filling a delegation Word template,
' setting a date column, and deleting rows. Before acting, each action checks a precondition: user
' rights for the Word action, no edit in progress for the database actions, and a selected row for
' all three. When a check fails, the action shows an information message instead. The database
' actions open the passed connection themselves and close it in a Finally, so it must be closed on
' entry, and they skip rows whose ID is not positive.
Option Strict Off
Option Explicit On
Imports Syncfusion.DLS
Imports Syncfusion.DocIO.DLS

Module ModFunzioniApplicazione

    ''' <summary>
    ''' Works on the first selected row only; the template's placeholder tokens come from
    ''' ModVarGlobali and are replaced with the name and the row's Bolla_Data and Bolla_Numero
    ''' values.
    ''' </summary>
    Public Sub Richieste_ComponiFoglioDelega(ByVal sNominativo As String, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Dim ofdFileWord As OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Dim Doc As Syncfusion.DocIO.DLS.WordDocument
        Dim iRow As Integer
        Dim sData As String
        Dim sNumero As String


        Try

            ' And with -1 keeps every bit, so the test passes for any non-zero authorisation value
            ' and fails only for 0.
            If (ModVarGlobali.iUser_Autorizzazione And -1) <> 0 Then

                If dgr.SelectedRows.Count > 0 Then
                    ' SelectedRows holds row bookmarks; the first one is used as the row index for
                    ' the cell reads below.
                    iRow = dgr.SelectedRows(0)
                    If dgr(iRow, "Bolla_Data") IsNot System.DBNull.Value Then
                        ' ToShortDateString follows the current culture's short date format; a
                        ' DBNull date becomes "" so its placeholder is blanked.
                        sData = CDate(dgr(iRow, "Bolla_Data")).ToShortDateString()
                    Else
                        sData = ""
                    End If

                    sNumero = dgr(iRow, "Bolla_Numero")

                    ofdFileWord.Title = "Apri Foglio Delega"
                    ofdFileWord.InitialDirectory = ModVarGlobali.sDriveLocale & ModVarGlobali.sPathLocale & "\Word"
                    ofdFileWord.Filter = "File Foglio Delega (*.doc;)|*.doc;|Tutti i files (*.*)|*.*"
                    ofdFileWord.FilterIndex = 1

                    If ofdFileWord.ShowDialog = DialogResult.OK Then
                        ' The chosen template is only read; the filled copy is saved under another
                        ' name, so the template itself stays unchanged.
                        Doc = New WordDocument(ofdFileWord.FileName) 'Apro il file Word 

                        Try
                            ' The two True arguments make each match case-sensitive and
                            ' whole-word, so a token is replaced only where it stands alone with
                            ' the exact case.
                            Doc.Replace(ModVarGlobali.sDoc_FoglioDelega_Nominativo, sNominativo, True, True)
                            Doc.Replace(ModVarGlobali.sDoc_FoglioDelega_Bolla_Data, sData, True, True)
                            Doc.Replace(ModVarGlobali.sDoc_FoglioDelega_Bolla_Numero, sNumero, True, True)

                            ' Saved as Temp_ plus the chosen file name in the Word folder, so each
                            ' run overwrites the copy left by an earlier run of the same template.
                            Doc.Save(ModVarGlobali.sDriveLocale & ModVarGlobali.sPathLocale & "\Word\Temp_" & ofdFileWord.SafeFileName) 'Comunque lo salvo
                        Finally
                            ' Closing in the Finally releases the document even when a replace or
                            ' the save fails; that error then reaches the outer Catch.
                            Doc.Close()
                        End Try
                        If System.IO.File.Exists(ModVarGlobali.sDriveLocale & ModVarGlobali.sPathLocale & "\Word\Temp_" & ofdFileWord.SafeFileName) Then
                            ' Process.Start on a document path hands it to the program associated
                            ' with its extension.
                            System.Diagnostics.Process.Start(ModVarGlobali.sDriveLocale & ModVarGlobali.sPathLocale & "\Word\Temp_" & ofdFileWord.SafeFileName) 'Visualizzo il file Word 
                        End If
                    End If

                Else
                    System.Windows.Forms.MessageBox.Show("Nessuna riga selezionata.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else

                System.Windows.Forms.MessageBox.Show("Non hai i diritti necessari per effettuare questa operazione.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Exit Sub

            End If

        Catch ex As Exception
            ' Any error, including a failed load of the template, ends here with only its message
            ' shown.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' sData names the grid column and is used to build the update; xDataValore is the value
    ''' written to every selected row.
    ''' </summary>
    Public Sub Richieste_ImpostaData(ByVal dcSQL As System.Data.OleDb.OleDbConnection, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal sData As String, ByVal xDataValore As Object)
        Dim comUpdate As System.Data.OleDb.OleDbCommand
        Dim aParam As ArrayList = New ArrayList()
        Dim iRowBM As Integer


        ' Blocked while the grid holds uncommitted edits, since cells of this grid are overwritten
        ' below.
        If Not dgr.DataChanged Then 'Verifico che l'utente non stia inserendo qualche valore

            If dgr.SelectedRows.Count > 0 AndAlso dgr.Bookmark >= 0 Then

                ' Open is outside the Try, so an already open or unreachable connection raises to
                ' the caller.
                dcSQL.Open()

                Try
                    ' The command is built once and reused for every row with fresh parameters.
                    comUpdate = SQLDef_spUpdate_Richiesta_ImpostaData(dcSQL, sData)

                    For idx As Integer = 0 To dgr.SelectedRows.Count - 1 'SELECTION MULTIPLA
                        iRowBM = dgr.SelectedRows(idx)
                        'Diversi da RUOLI e operatori del ruolo
                        If dgr(iRowBM, "ID") > 0 Then

                            aParam.Clear()
                            ' Parameters are positional: the new value first, then the row ID used
                            ' in the WHERE.
                            aParam.Add(xDataValore) 'sData
                            aParam.Add(dgr(iRowBM, "ID")) 'Criterio WHERE!

                            'UPDATE
                            If spUpdate_WithPrimaryKey(comUpdate, aParam) Then
                                ' The grid cell changes only after the database update reports
                                ' success, so it shows only values that were stored.
                                dgr(iRowBM, sData) = xDataValore
                            End If
                        End If

                    Next idx

                Catch ex As Exception

                    ' An error stops the loop; rows already updated stay updated in both the
                    ' database and the grid.
                    System.Windows.Forms.MessageBox.Show(ex.Message)

                Finally

                    dcSQL.Close()

                End Try

            Else
                System.Windows.Forms.MessageBox.Show("Nessuna riga selezionata.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End If

        Else
            System.Windows.Forms.MessageBox.Show("Operazione non consentita durante la fase di modifica.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
        End If


    End Sub

    ''' <summary>
    ''' ds may be Nothing, in which case only the database rows are deleted.
    ''' </summary>
    Public Sub Richieste_Cancella(ByVal dcSQL As System.Data.OleDb.OleDbConnection, ByVal daSQL As System.Data.OleDb.OleDbDataAdapter, ByRef ds As dsPaziente_Richiesta, ByRef dgr As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Dim comDelete As System.Data.OleDb.OleDbCommand
        Dim aListID As ArrayList
        Dim iRowBM As Integer
        Dim idx As Integer

        If Not dgr.DataChanged Then 'Verifico che l'utente non stia inserendo qualche valore
            If dgr.SelectedRows.Count > 0 AndAlso dgr.Bookmark >= 0 Then

                If MessageBox.Show("Sei sicuro di voler procedere alla cancellazione?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    dcSQL.Open()

                    Try
                        ' All IDs are collected before any delete, so the whole selection is read
                        ' before any row is removed.
                        aListID = New ArrayList(dgr.SelectedRows.Count)
                        'Ricavo le chiavi
                        For idx = 0 To dgr.SelectedRows.Count - 1 'SELECTION MULTIPLA
                            iRowBM = dgr.SelectedRows(idx)
                            If dgr(iRowBM, "ID") > 0 Then
                                aListID.Add(dgr(iRowBM, "ID")) 'so che è una colonna chiave!!!!
                            End If
                        Next idx

                        'Cancello i records selezionati
                        For idx = 0 To aListID.Count - 1

                            ' A new delete command is built from the connection and adapter for
                            ' each ID.
                            comDelete = SQLDef_spDelete(dcSQL, daSQL)

                            spDelete(comDelete, aListID.Item(idx))

                            'Cancello la riga dal DataTable
                            If ds IsNot Nothing Then
                                ' Marks the row with the same ID in the Paziente_Richiesta table
                                ' as deleted, keeping the dataset in step with the database.
                                ds.Paziente_Richiesta.FindByID(aListID.Item(idx)).Delete()
                            End If
                        Next idx

                    Catch ex As Exception

                        ' An error stops the loop; IDs already processed stay deleted.
                        System.Windows.Forms.MessageBox.Show(ex.Message)

                    Finally

                        dcSQL.Close()

                    End Try

                End If

            Else

                System.Windows.Forms.MessageBox.Show("Nessuna riga selezionata.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            End If

        Else

            System.Windows.Forms.MessageBox.Show("Operazione non consentita durante la fase di modifica.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

        End If


    End Sub

End Module
