' Imports four tables from a DBF source, read over ODBC through a file DSN, into the database
' reached through OLE DB: patients first, then folders, admissions and requests. For each source
' record an AggiornaCampi_ function builds a new row view, and ImportazioneDBStorico passes it
' with the matching oDBDataSource adapter to ModSQL_DML.Table_Insert. The order is required: the
' patient step keeps the old patient code in Cellulare1 so the folder step can find the new
' patient ID, and the later steps find folders and admissions by their old numbers. After all four
' tables, Cellulare1 is blanked on the imported patients, while a FrmStato window shows progress
' throughout.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.Data.Odbc


Module ModImport

    Public Sub ImportazioneDBStorico()
        Dim dr As System.Data.DataRowView
        Dim da As OleDbDataAdapter
        Dim dcODBC As OdbcConnection
        Dim cmODBC As OdbcCommand
        Dim drODBC As OdbcDataReader
        Dim dcSQL As OleDb.OleDbConnection
        Dim dsPaziente As New dsPaziente
        Dim dsPaziente_Cartella As New dsPaziente_Cartella
        Dim dsPaziente_Richiesta As New dsPaziente_Richiesta
        Dim dsPaziente_Ricovero As New dsPaziente_Ricovero
        Dim iRecord As Integer
        Dim iResult As Integer
        Dim cmSQL As OleDb.OleDbCommand
        Dim oFrm As FrmStato
        ' The start time is cut to whole seconds, for example 10:15:42.738 becomes 10:15:42.000,
        ' so every DataCreate stamped later in the run with Now() is at or after it for the final
        ' UPDATE.
        Dim dtInizio As Date = Now()
        dtInizio = dtInizio.AddTicks(-(dtInizio.Ticks Mod TimeSpan.TicksPerSecond))

        ' The source is read through the file DSN over ODBC, while the destination uses
        ' sConnectionStringDBServer over OLE DB.
        Dim sConnectionString As String = "FILEDSN=DBFCartella.dsn;"
        dcODBC = New OdbcConnection(sConnectionString)
        dcSQL = New OleDb.OleDbConnection
        dcSQL.ConnectionString = sConnectionStringDBServer

        ' The status form is created before the Try so the Finally block can always close and
        ' dispose it.
        oFrm = New FrmStato
        oFrm.Show("Attendere prego", "Importazione in corso ...", "")
        Try
            ' Both connections are opened once and shared by all four steps; an exception in any
            ' step stops the remaining steps and skips the Cellulare1 cleanup, showing only the
            ' message.
            dcODBC.Open()
            dcSQL.Open()

            '------------------------------------------------------------------------------------------
            'Recupero dati anagrafici
            '------------------------------------------------------------------------------------------
            cmODBC = ModSQL_DDL_DBF.SQLDef_spSelectDBF(dcODBC, "ANAGRAFI")
            ' Patients are imported first because the folder step finds each new patient ID
            ' through the old code stored in Cellulare1.
            drODBC = ModSQL_DML_DBF.spSelectDBF_DataReader(cmODBC, Nothing)

            ' The same dsPaziente is reused for every record, so each new row is added to its
            ' first table and they accumulate in memory for the whole step.
            da = oDBDataSource.daPaziente
            iRecord = 1
            Do While drODBC.Read
                ' The counter starts at 1 per table, and DoEvents lets the label repaint during
                ' the loop.
                oFrm.lblAvanzamento.Text = "Elaborazione anagrafica: " & iRecord.ToString
                Application.DoEvents()
                dr = AggiornaCampi_Paziente(dcSQL, dsPaziente, drODBC)
                'Salvataggio nel database
                If Not dr Is Nothing Then
                    ' AggiornaCampi_Paziente always returns a row, so every patient record is sent
                    ' for insertion.
                    ModSQL_DML.Table_Insert(dcSQL, da, dr)
                End If
                iRecord = iRecord + 1
            Loop
            ' Each reader is closed before the ODBC connection is used to read the next table.
            drODBC.Close()

            '------------------------------------------------------------------------------------------
            'Recupero dati cartella
            '------------------------------------------------------------------------------------------
            cmODBC = ModSQL_DDL_DBF.SQLDef_spSelectDBF(dcODBC, "CARTELLA")
            ' Folders come after patients because their IDPaziente is looked up in Paziente by
            ' Cellulare1.
            drODBC = ModSQL_DML_DBF.spSelectDBF_DataReader(cmODBC, Nothing)

            da = oDBDataSource.daPaziente_Cartella
            iRecord = 1
            Do While drODBC.Read
                oFrm.lblAvanzamento.Text = "Elaborazione cartella: " & iRecord.ToString
                Application.DoEvents()
                ' A Nothing result means the folder record had no CODCARTELL; the record is
                ' counted but not inserted.
                dr = AggiornaCampi_Paziente_Cartella(dcSQL, dsPaziente_Cartella, drODBC)
                'Salvataggio nel database
                If Not dr Is Nothing Then
                    ModSQL_DML.Table_Insert(dcSQL, da, dr)
                End If
                iRecord = iRecord + 1
            Loop
            drODBC.Close()

            '------------------------------------------------------------------------------------------
            'Recupero dati ricovero
            '------------------------------------------------------------------------------------------
            cmODBC = ModSQL_DDL_DBF.SQLDef_spSelectDBF(dcODBC, "RICOVERO")
            ' Admissions come after folders because their folder and patient IDs are read from
            ' Paziente_Cartella by Cartella_Numero.
            drODBC = ModSQL_DML_DBF.spSelectDBF_DataReader(cmODBC, Nothing)

            da = oDBDataSource.daPaziente_Ricovero
            iRecord = 1
            Do While drODBC.Read
                oFrm.lblAvanzamento.Text = "Elaborazione ricovero: " & iRecord.ToString
                Application.DoEvents()
                dr = AggiornaCampi_Paziente_Ricovero(dcSQL, dsPaziente_Ricovero, drODBC)
                'Salvataggio nel database
                If Not dr Is Nothing Then
                    ModSQL_DML.Table_Insert(dcSQL, da, dr)
                End If
                iRecord = iRecord + 1
            Loop
            drODBC.Close()

            '------------------------------------------------------------------------------------------
            'Recupero dati Richiesta
            '------------------------------------------------------------------------------------------
            cmODBC = ModSQL_DDL_DBF.SQLDef_spSelectDBF(dcODBC, "RICHIEST")
            ' Requests come last because they need both the folder ID and the admission ID found
            ' through the two earlier steps.
            drODBC = ModSQL_DML_DBF.spSelectDBF_DataReader(cmODBC, Nothing)

            da = oDBDataSource.daPaziente_Richiesta
            iRecord = 1
            Do While drODBC.Read
                oFrm.lblAvanzamento.Text = "Elaborazione richiesta: " & iRecord.ToString
                Application.DoEvents()
                dr = AggiornaCampi_Paziente_Richiesta(dcSQL, dsPaziente_Richiesta, drODBC)
                'Salvataggio nel database
                If Not dr Is Nothing Then
                    ModSQL_DML.Table_Insert(dcSQL, da, dr)
                End If
                iRecord = iRecord + 1
            Loop
            drODBC.Close()

            ' This runs only after all four tables are imported, because the folder step needed
            ' the old patient code kept in Cellulare1. It blanks Cellulare1 only on the patient rows
            ' written by this import.
            cmSQL = New OleDb.OleDbCommand("UPDATE Paziente SET Cellulare1 = '' WHERE IDUsersCreate = 0 AND DataCreate >= ?", dcSQL)
            ' OLE DB parameters are positional, so the name "?" is irrelevant; the only parameter
            ' is the start time, bounding DataCreate from below.
            cmSQL.Parameters.AddWithValue("?", dtInizio)
            cmSQL.ExecuteNonQuery()

            ' Reached only when all four steps and the cleanup succeed.
            MessageBox.Show("Importazione terminata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' The Finally block closes both connections and the status form whether the import
            ' succeeded or failed.
            dcODBC.Close()
            dcSQL.Close()
            oFrm.Close()
            oFrm.Dispose()
        End Try

    End Sub
    '***********************************************************************************************************
    Private Function AggiornaCampi_Paziente(ByVal dcSQL As OleDb.OleDbConnection, _
                                             ByRef ds As DataSet, _
                                             ByVal drDBF As Microsoft.Data.Odbc.OdbcDataReader) As DataRowView
        '***********************************************************************************************************
        Dim dr As DataRowView
        ' AddNew on the default view creates the row and EndEdit below adds it to the table, so
        ' the returned view points at a row already held in the dataset.
        dr = ds.Tables(0).DefaultView.AddNew
        ' A null surname becomes an empty string, like the other optional text fields.
        If drDBF("COGNOME") IsNot DBNull.Value Then
            ' Each present text field is lowered and then passed to InizialeMaiuscola; a null
            ' field becomes an empty string instead.
            dr("Cognome") = InizialeMaiuscola(DirectCast(drDBF("COGNOME"), String).ToLower)
        Else
            dr("Cognome") = ""
        End If
        If drDBF("NOME") IsNot DBNull.Value Then
            dr("Nome") = InizialeMaiuscola(DirectCast(drDBF("NOME"), String).ToLower)
        Else
            dr("Nome") = ""
        End If
        ' Birth date and sex are copied as they are, nulls included.
        dr("DataNascita") = drDBF("DATANASCIT")
        dr("Sesso") = drDBF("SESSO")
        If drDBF("COMUNENASC") IsNot DBNull.Value Then
            dr("ComuneNascita") = InizialeMaiuscola(DirectCast(drDBF("COMUNENASC"), String).ToLower)
        Else
            dr("ComuneNascita") = ""
        End If
        If drDBF("INDIRIZZO") IsNot DBNull.Value Then
            dr("Indirizzo") = InizialeMaiuscola(DirectCast(drDBF("INDIRIZZO"), String).ToLower)
        Else
            dr("Indirizzo") = ""
        End If
        If drDBF("CAP") IsNot DBNull.Value Then
            dr("CAP") = drDBF("CAP")
        Else
            dr("CAP") = ""
        End If
        If drDBF("CITTA") IsNot DBNull.Value Then
            dr("Citta") = InizialeMaiuscola(DirectCast(drDBF("CITTA"), String).ToLower)
        Else
            dr("Citta") = ""
        End If
        If drDBF("PROVINCIA") IsNot DBNull.Value Then
            dr("Provincia") = drDBF("PROVINCIA")
        Else
            dr("Provincia") = ""
        End If
        If drDBF("TELEFONO1") IsNot DBNull.Value Then
            dr("Telefono1") = drDBF("TELEFONO1")
        Else
            dr("Telefono1") = ""
        End If
        If drDBF("TELEFONO2") IsNot DBNull.Value Then
            dr("Telefono2") = drDBF("TELEFONO2")
        Else
            dr("Telefono2") = ""
        End If
        If drDBF("TELEFONO3") IsNot DBNull.Value Then
            dr("Telefono3") = drDBF("TELEFONO3")
        Else
            dr("Telefono3") = ""
        End If
        ' The old patient code is kept in Cellulare1 only during the import, as the key the folder
        ' step matches; the final UPDATE blanks it.
        dr("Cellulare1") = drDBF("CODPAZIENT")
        dr("Fax") = ""
        dr("EMail") = ""

        ' IDUsersCreate = 0 together with DataCreate marks rows written by this import, which the
        ' final UPDATE relies on; IDUsers records the current user iUser_ID.
        dr("Lock_IDUsers") = 0
        dr("Lock_DateTime") = System.DBNull.Value
        dr("IDUsersCreate") = 0
        dr("DataCreate") = Now()
        dr("IDUsers") = iUser_ID
        dr("DataUM") = Now()

        dr.EndEdit()
        Return dr

    End Function
    '***********************************************************************************************************
    Private Function AggiornaCampi_Paziente_Cartella(ByVal dcSQL As OleDb.OleDbConnection, _
                                             ByRef ds As DataSet, _
                                             ByVal drDBF As Microsoft.Data.Odbc.OdbcDataReader) As DataRowView
        '***********************************************************************************************************
        Dim dr As DataRowView
        Dim IDPaziente As Object
        ' A folder record without a number yields no row, and the caller skips it.
        If drDBF("CODCARTELL") Is DBNull.Value Then
            Return Nothing
        End If
        ' Apostrophes in the code are doubled so it stays one SQL literal, for example A'7 becomes
        ' Cellulare1 ='A''7'; the result is kept as Object because the lookup may find nothing
        ' numeric.
        IDPaziente = DetCampoToCampo(dcSQL, "Paziente", "ID", "Cellulare1 ='" + drDBF("CODPAZIENT").ToString.Replace("'", "''") + "'")
        dr = ds.Tables(0).DefaultView.AddNew
        ' When the lookup gives no numeric ID, IDPaziente is set to -1 rather than left empty.
        dr("IDPaziente") = IIf(IsNumeric(IDPaziente), IDPaziente, -1)
        dr("Cartella_Numero") = drDBF("CODCARTELL")
        If drDBF("CUSTODITA") IsNot DBNull.Value Then
            dr("Note") = drDBF("CUSTODITA")
        Else
            dr("Note") = ""
        End If

        dr("Lock_IDUsers") = 0
        dr("Lock_DateTime") = System.DBNull.Value
        dr("IDUsersCreate") = 0
        ' Every imported folder gets the same audit values as the patients, so the same
        ' IDUsersCreate = 0 marker applies here.
        dr("DataCreate") = Now()
        dr("IDUsers") = iUser_ID
        dr("DataUM") = Now()

        dr.EndEdit()
        Return dr

    End Function
    '***********************************************************************************************************
    Private Function AggiornaCampi_Paziente_Ricovero(ByVal dcSQL As OleDb.OleDbConnection, _
                                         ByRef ds As DataSet, _
                                         ByVal drDBF As Microsoft.Data.Odbc.OdbcDataReader) As DataRowView
        Dim dr As DataRowView
        Dim iPaziente, iCartella As Integer
        Dim sDiagnosi As String = ""
        ' Both lookups use the same Cartella_Numero, giving the folder's own ID and the patient ID
        ' already stored on that folder.
        iCartella = DetCampoToCampo(dcSQL, "Paziente_Cartella", "ID", "Cartella_Numero ='" + drDBF("CODCARTELL").ToString.Replace("'", "''") + "'")
        iPaziente = DetCampoToCampo(dcSQL, "Paziente_Cartella", "IDPaziente", "Cartella_Numero ='" + drDBF("CODCARTELL").ToString.Replace("'", "''") + "'")
        dr = ds.Tables(0).DefaultView.AddNew
        dr("IDPaziente") = iPaziente
        dr("IDCartella") = iCartella
        If drDBF("PRIMARIATO") IsNot DBNull.Value Then
            ' A primariato or regime code that is null or not numeric becomes 0.
            dr("IDPrimariato") = IIf(IsNumeric(drDBF("PRIMARIATO")), drDBF("PRIMARIATO"), 0)
        Else
            dr("IDPrimariato") = 0
        End If
        If drDBF("REGIME") IsNot DBNull.Value Then
            dr("IDRegime") = IIf(IsNumeric(drDBF("REGIME")), drDBF("REGIME"), 0)
        Else
            dr("IDRegime") = 0
        End If
        ' The admission number and both dates are copied as they are, nulls included.
        dr("Ricovero_Numero") = drDBF("CODRICOVER")
        dr("DataAccettazione") = drDBF("DATAACCETT")
        dr("DataDimissione") = drDBF("DATADIMISS")
        If drDBF("TRASFERITO") IsNot DBNull.Value Then
            dr("Trasferito") = InizialeMaiuscola(DirectCast(drDBF("TRASFERITO"), String).ToLower)
        Else
            dr("Trasferito") = ""
        End If
        ' The four diagnosis parts are joined with no separator, for example "ABC" and "DEF" give
        ' "ABCDEF", and null parts are skipped.
        If drDBF("DIAGNOSI1") IsNot DBNull.Value Then
            sDiagnosi = sDiagnosi + drDBF("DIAGNOSI1")
        End If
        If drDBF("DIAGNOSI2") IsNot DBNull.Value Then
            sDiagnosi = sDiagnosi + drDBF("DIAGNOSI2")
        End If
        If drDBF("DIAGNOSI3") IsNot DBNull.Value Then
            sDiagnosi = sDiagnosi + drDBF("DIAGNOSI3")
        End If
        If drDBF("DIAGNOSI4") IsNot DBNull.Value Then
            sDiagnosi = sDiagnosi + drDBF("DIAGNOSI4")
        End If
        ' Only a non-empty joined diagnosis is lowered and passed to InizialeMaiuscola; otherwise
        ' the field is an empty string.
        If sDiagnosi <> "" Then
            dr("Diagnosi") = InizialeMaiuscola(sDiagnosi.ToLower)
        Else
            dr("Diagnosi") = ""
        End If

        dr("Lock_IDUsers") = 0
        dr("Lock_DateTime") = System.DBNull.Value
        dr("IDUsersCreate") = 0
        dr("DataCreate") = Now()
        dr("IDUsers") = iUser_ID
        dr("DataUM") = Now()

        dr.EndEdit()
        Return dr

    End Function
    '************************************************************************************************************
    Private Function AggiornaCampi_Paziente_Richiesta(ByVal dcSQL As OleDb.OleDbConnection, _
                                        ByRef ds As DataSet, _
                                        ByVal drDBF As Microsoft.Data.Odbc.OdbcDataReader) As DataRowView
        '**********************************************************************************************************
        'ritorna il record della richiesta oppure null se non c'è una cartella corrispondente
        '**********************************************************************************************************
        Dim dr As DataRowView
        Dim iPaziente, iCartella, iRicovero As Integer
        ' Like folders, a request without a folder number yields Nothing and is not inserted.
        If drDBF("CODCARTELL") Is DBNull.Value Then
            Return Nothing
        End If
        iCartella = DetCampoToCampo(dcSQL, "Paziente_Cartella", "ID", "Cartella_Numero ='" + drDBF("CODCARTELL").ToString.Replace("'", "''") + "'")
        iPaziente = DetCampoToCampo(dcSQL, "Paziente_Cartella", "IDPaziente", "Cartella_Numero ='" + drDBF("CODCARTELL").ToString.Replace("'", "''") + "'")
        ' The admission is matched by folder ID plus admission number, so iCartella must be found
        ' before this lookup.
        iRicovero = DetCampoToCampo(dcSQL, "Paziente_Ricovero", "ID", "IDCartella = " + iCartella.ToString + " AND Ricovero_Numero ='" + drDBF("CODRICOVER").ToString.Replace("'", "''") + "'")
        dr = ds.Tables(0).DefaultView.AddNew
        dr("IDPaziente") = iPaziente
        dr("IDCartella") = iCartella
        dr("IDRicovero") = iRicovero
        If drDBF("TIPORICHIE") IsNot DBNull.Value Then
            ' A request type that is null or not numeric defaults to 1.
            dr("IDTipoRichiesta") = IIf(IsNumeric(drDBF("TIPORICHIE")), CType(drDBF("TIPORICHIE"), Integer), 1)
        Else
            dr("IDTipoRichiesta") = 1
        End If
        ' The four request dates are copied as they are, nulls included.
        dr("DataRichiesta") = drDBF("DATARICHIE")
        dr("DataUltimata") = drDBF("DATAULTIMA")
        dr("DataConsegna") = drDBF("DATACONSEG")
        dr("DataRestituzione") = drDBF("DATARESTIT")
        If drDBF("NUMCOPIE") IsNot DBNull.Value Then
            ' A copy count that is null or not numeric defaults to 1.
            dr("NumeroCopie") = IIf(IsNumeric(drDBF("NUMCOPIE")), CType(drDBF("NUMCOPIE"), Integer), 1)
        Else
            dr("NumeroCopie") = 1
        End If
        ' The delivery note date is copied as it is; a null note number becomes an empty string.
        dr("Bolla_Data") = drDBF("DATABOLLA")
        If drDBF("NUMBOLLA") IsNot DBNull.Value Then
            dr("Bolla_Numero") = drDBF("NUMBOLLA")
        Else
            dr("Bolla_Numero") = ""
        End If
        If drDBF("RICHIEDENT") IsNot DBNull.Value Then
            dr("Richiedente") = InizialeMaiuscola(DirectCast(drDBF("RICHIEDENT"), String).ToLower)
        Else
            dr("Richiedente") = ""
        End If
        If drDBF("CONSEGNATA") IsNot DBNull.Value Then
            dr("Consegnata") = InizialeMaiuscola(DirectCast(drDBF("CONSEGNATA"), String).ToLower)
        Else
            dr("Consegnata") = ""
        End If
        If drDBF("SPEDITA") IsNot DBNull.Value Then
            ' Only the value "S" sets the flag to True; any other value, or null, gives False, and
            ' Delega below follows the same rule.
            If drDBF("SPEDITA") = "S" Then
                dr("Spedita") = True
            Else
                dr("Spedita") = False
            End If
        Else
            dr("Spedita") = False
        End If
        If drDBF("DELEGA") IsNot DBNull.Value Then
            If drDBF("DELEGA") = "S" Then
                dr("Delega") = True
            Else
                dr("Delega") = False
            End If
        Else
            dr("Delega") = False
        End If

        dr("Lock_IDUsers") = 0
        dr("Lock_DateTime") = System.DBNull.Value
        dr("IDUsersCreate") = 0
        ' The audit fields match the other steps, so imported requests carry the same
        ' IDUsersCreate = 0 marker and current user.
        dr("DataCreate") = Now()
        dr("IDUsers") = iUser_ID
        dr("DataUM") = Now()

        dr.EndEdit()
        Return dr

    End Function

End Module
