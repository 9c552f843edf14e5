Class DBDataSource
    Inherits System.ComponentModel.Component

#Region " Codice generato da Progettazione componenti "

    'Richiesto da Progettazione componenti
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Necessario per il supporto di Progettazione componenti Windows Form
        If (Not container Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione componenti.
        InitializeComponent()

    End Sub

    'Component esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione componenti
    'Può essere modificato utilizzando Progettazione componenti.
    'Non modificarlo nell'editor del codice.
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents dcDBArchCartelle As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPaziente As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPaziente_Cartella As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPaziente_Ricovero As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPersonale As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPaziente_Richiesta As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTPrimariato As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTRegime As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daLTTipoRichiesta As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents daPaziente_Richiesta_ElencoDaUltimare As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents daPaziente_Richiesta_Elenco As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DBDataSource))
      Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
      Me.dcDBArchCartelle = New System.Data.OleDb.OleDbConnection()
      Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
      Me.daPaziente = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
      Me.daPaziente_Cartella = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
      Me.daPaziente_Ricovero = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
      Me.daPersonale = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
      Me.daPaziente_Richiesta = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
      Me.daLTPrimariato = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
      Me.daLTRegime = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
      Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
      Me.daLTTipoRichiesta = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
      Me.daPaziente_Richiesta_ElencoDaUltimare = New System.Data.OleDb.OleDbDataAdapter()
      Me.daPaziente_Richiesta_Elenco = New System.Data.OleDb.OleDbDataAdapter()
      Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand()
      '
      'OleDbSelectCommand1
      '
      Me.OleDbSelectCommand1.CommandText = resources.GetString("OleDbSelectCommand1.CommandText")
      Me.OleDbSelectCommand1.Connection = Me.dcDBArchCartelle
      '
      'dcDBArchCartelle
      '
      Me.dcDBArchCartelle.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\Server\ArchCartDermo.NET\DBArchCa" & _
          "rtelle.mdb"
      '
      'OleDbInsertCommand1
      '
      Me.OleDbInsertCommand1.CommandText = resources.GetString("OleDbInsertCommand1.CommandText")
      Me.OleDbInsertCommand1.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 0, "Cognome"), New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 0, "Nome"), New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.[Date], 0, "DataNascita"), New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 0, "Sesso"), New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 0, "ComuneNascita"), New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 0, "Indirizzo"), New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 0, "CAP"), New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 0, "Citta"), New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 0, "Provincia"), New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono1"), New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono2"), New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono3"), New System.Data.OleDb.OleDbParameter("Cellulare1", System.Data.OleDb.OleDbType.VarWChar, 0, "Cellulare1"), New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"), New System.Data.OleDb.OleDbParameter("EMail", System.Data.OleDb.OleDbType.VarWChar, 0, "EMail"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand1
      '
      Me.OleDbUpdateCommand1.CommandText = resources.GetString("OleDbUpdateCommand1.CommandText")
      Me.OleDbUpdateCommand1.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Cognome", System.Data.OleDb.OleDbType.VarWChar, 0, "Cognome"), New System.Data.OleDb.OleDbParameter("Nome", System.Data.OleDb.OleDbType.VarWChar, 0, "Nome"), New System.Data.OleDb.OleDbParameter("DataNascita", System.Data.OleDb.OleDbType.[Date], 0, "DataNascita"), New System.Data.OleDb.OleDbParameter("Sesso", System.Data.OleDb.OleDbType.VarWChar, 0, "Sesso"), New System.Data.OleDb.OleDbParameter("ComuneNascita", System.Data.OleDb.OleDbType.VarWChar, 0, "ComuneNascita"), New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 0, "Indirizzo"), New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 0, "CAP"), New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 0, "Citta"), New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 0, "Provincia"), New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono1"), New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono2"), New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono3"), New System.Data.OleDb.OleDbParameter("Cellulare1", System.Data.OleDb.OleDbType.VarWChar, 0, "Cellulare1"), New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"), New System.Data.OleDb.OleDbParameter("EMail", System.Data.OleDb.OleDbType.VarWChar, 0, "EMail"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand1
      '
      Me.OleDbDeleteCommand1.CommandText = "DELETE FROM `Paziente` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand1.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daPaziente
      '
      Me.daPaziente.DeleteCommand = Me.OleDbDeleteCommand1
      Me.daPaziente.InsertCommand = Me.OleDbInsertCommand1
      Me.daPaziente.SelectCommand = Me.OleDbSelectCommand1
      Me.daPaziente.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Cognome", "Cognome"), New System.Data.Common.DataColumnMapping("Nome", "Nome"), New System.Data.Common.DataColumnMapping("DataNascita", "DataNascita"), New System.Data.Common.DataColumnMapping("Sesso", "Sesso"), New System.Data.Common.DataColumnMapping("ComuneNascita", "ComuneNascita"), New System.Data.Common.DataColumnMapping("Indirizzo", "Indirizzo"), New System.Data.Common.DataColumnMapping("CAP", "CAP"), New System.Data.Common.DataColumnMapping("Citta", "Citta"), New System.Data.Common.DataColumnMapping("Provincia", "Provincia"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("Cellulare1", "Cellulare1"), New System.Data.Common.DataColumnMapping("Fax", "Fax"), New System.Data.Common.DataColumnMapping("EMail", "EMail"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daPaziente.UpdateCommand = Me.OleDbUpdateCommand1
      '
      'OleDbSelectCommand2
      '
      Me.OleDbSelectCommand2.CommandText = resources.GetString("OleDbSelectCommand2.CommandText")
      Me.OleDbSelectCommand2.Connection = Me.dcDBArchCartelle
      Me.OleDbSelectCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente")})
      '
      'OleDbInsertCommand2
      '
      Me.OleDbInsertCommand2.CommandText = "INSERT INTO `Paziente_Cartella` (`IDPaziente`, `Cartella_Numero`, `Note`, `Lock_" & _
          "IDUsers`, `Lock_DateTime`, `IDUsersCreate`, `DataCreate`, `IDUsers`, `DataUM`) VA" & _
          "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
      Me.OleDbInsertCommand2.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("Cartella_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Cartella_Numero"), New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Note"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand2
      '
      Me.OleDbUpdateCommand2.CommandText = resources.GetString("OleDbUpdateCommand2.CommandText")
      Me.OleDbUpdateCommand2.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("Cartella_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Cartella_Numero"), New System.Data.OleDb.OleDbParameter("Note", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Note"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand2
      '
      Me.OleDbDeleteCommand2.CommandText = "DELETE FROM `Paziente_Cartella` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand2.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand2.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daPaziente_Cartella
      '
      Me.daPaziente_Cartella.DeleteCommand = Me.OleDbDeleteCommand2
      Me.daPaziente_Cartella.InsertCommand = Me.OleDbInsertCommand2
      Me.daPaziente_Cartella.SelectCommand = Me.OleDbSelectCommand2
      Me.daPaziente_Cartella.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente_Cartella", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDPaziente", "IDPaziente"), New System.Data.Common.DataColumnMapping("Cartella_Numero", "Cartella_Numero"), New System.Data.Common.DataColumnMapping("Note", "Note"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daPaziente_Cartella.UpdateCommand = Me.OleDbUpdateCommand2
      '
      'OleDbSelectCommand3
      '
      Me.OleDbSelectCommand3.CommandText = resources.GetString("OleDbSelectCommand3.CommandText")
      Me.OleDbSelectCommand3.Connection = Me.dcDBArchCartelle
      Me.OleDbSelectCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDCartella", System.Data.OleDb.OleDbType.[Integer], 0, "IDCartella")})
      '
      'OleDbInsertCommand3
      '
      Me.OleDbInsertCommand3.CommandText = resources.GetString("OleDbInsertCommand3.CommandText")
      Me.OleDbInsertCommand3.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("IDCartella", System.Data.OleDb.OleDbType.[Integer], 0, "IDCartella"), New System.Data.OleDb.OleDbParameter("IDPrimariato", System.Data.OleDb.OleDbType.[Integer], 0, "IDPrimariato"), New System.Data.OleDb.OleDbParameter("IDRegime", System.Data.OleDb.OleDbType.[Integer], 0, "IDRegime"), New System.Data.OleDb.OleDbParameter("Ricovero_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Ricovero_Numero"), New System.Data.OleDb.OleDbParameter("DataAccettazione", System.Data.OleDb.OleDbType.[Date], 0, "DataAccettazione"), New System.Data.OleDb.OleDbParameter("DataDimissione", System.Data.OleDb.OleDbType.[Date], 0, "DataDimissione"), New System.Data.OleDb.OleDbParameter("Trasferito", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Trasferito"), New System.Data.OleDb.OleDbParameter("Diagnosi", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Diagnosi"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand3
      '
      Me.OleDbUpdateCommand3.CommandText = resources.GetString("OleDbUpdateCommand3.CommandText")
      Me.OleDbUpdateCommand3.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("IDCartella", System.Data.OleDb.OleDbType.[Integer], 0, "IDCartella"), New System.Data.OleDb.OleDbParameter("IDPrimariato", System.Data.OleDb.OleDbType.[Integer], 0, "IDPrimariato"), New System.Data.OleDb.OleDbParameter("IDRegime", System.Data.OleDb.OleDbType.[Integer], 0, "IDRegime"), New System.Data.OleDb.OleDbParameter("Ricovero_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Ricovero_Numero"), New System.Data.OleDb.OleDbParameter("DataAccettazione", System.Data.OleDb.OleDbType.[Date], 0, "DataAccettazione"), New System.Data.OleDb.OleDbParameter("DataDimissione", System.Data.OleDb.OleDbType.[Date], 0, "DataDimissione"), New System.Data.OleDb.OleDbParameter("Trasferito", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Trasferito"), New System.Data.OleDb.OleDbParameter("Diagnosi", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Diagnosi"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand3
      '
      Me.OleDbDeleteCommand3.CommandText = "DELETE FROM `Paziente_Ricovero` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand3.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand3.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daPaziente_Ricovero
      '
      Me.daPaziente_Ricovero.DeleteCommand = Me.OleDbDeleteCommand3
      Me.daPaziente_Ricovero.InsertCommand = Me.OleDbInsertCommand3
      Me.daPaziente_Ricovero.SelectCommand = Me.OleDbSelectCommand3
      Me.daPaziente_Ricovero.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente_Ricovero", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDPaziente", "IDPaziente"), New System.Data.Common.DataColumnMapping("IDCartella", "IDCartella"), New System.Data.Common.DataColumnMapping("IDPrimariato", "IDPrimariato"), New System.Data.Common.DataColumnMapping("IDRegime", "IDRegime"), New System.Data.Common.DataColumnMapping("Ricovero_Numero", "Ricovero_Numero"), New System.Data.Common.DataColumnMapping("DataAccettazione", "DataAccettazione"), New System.Data.Common.DataColumnMapping("DataDimissione", "DataDimissione"), New System.Data.Common.DataColumnMapping("Trasferito", "Trasferito"), New System.Data.Common.DataColumnMapping("Diagnosi", "Diagnosi"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daPaziente_Ricovero.UpdateCommand = Me.OleDbUpdateCommand3
      '
      'OleDbSelectCommand4
      '
      Me.OleDbSelectCommand4.CommandText = resources.GetString("OleDbSelectCommand4.CommandText")
      Me.OleDbSelectCommand4.Connection = Me.dcDBArchCartelle
      '
      'OleDbInsertCommand4
      '
      Me.OleDbInsertCommand4.CommandText = resources.GetString("OleDbInsertCommand4.CommandText")
      Me.OleDbInsertCommand4.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Account", System.Data.OleDb.OleDbType.[Integer], 0, "Account"), New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 0, "Titolo"), New System.Data.OleDb.OleDbParameter("Nominativo", System.Data.OleDb.OleDbType.VarWChar, 0, "Nominativo"), New System.Data.OleDb.OleDbParameter("Area", System.Data.OleDb.OleDbType.SmallInt, 0, "Area"), New System.Data.OleDb.OleDbParameter("Ruolo", System.Data.OleDb.OleDbType.SmallInt, 0, "Ruolo"), New System.Data.OleDb.OleDbParameter("Autorizzazione", System.Data.OleDb.OleDbType.SmallInt, 0, "Autorizzazione"), New System.Data.OleDb.OleDbParameter("Username", System.Data.OleDb.OleDbType.VarWChar, 0, "Username"), New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 0, "Password"), New System.Data.OleDb.OleDbParameter("Password_UC", System.Data.OleDb.OleDbType.[Date], 0, "Password_UC"), New System.Data.OleDb.OleDbParameter("PasswordDispositiva", System.Data.OleDb.OleDbType.VarWChar, 0, "PasswordDispositiva"), New System.Data.OleDb.OleDbParameter("PasswordDispositiva_UC", System.Data.OleDb.OleDbType.[Date], 0, "PasswordDispositiva_UC"), New System.Data.OleDb.OleDbParameter("PasswordSalt", System.Data.OleDb.OleDbType.VarWChar, 0, "PasswordSalt"), New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 0, "Indirizzo"), New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 0, "CAP"), New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 0, "Citta"), New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 0, "Provincia"), New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono1"), New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono2"), New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono3"), New System.Data.OleDb.OleDbParameter("Cellulare1", System.Data.OleDb.OleDbType.VarWChar, 0, "Cellulare1"), New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"), New System.Data.OleDb.OleDbParameter("EMail", System.Data.OleDb.OleDbType.VarWChar, 0, "EMail"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand4
      '
      Me.OleDbUpdateCommand4.CommandText = resources.GetString("OleDbUpdateCommand4.CommandText")
      Me.OleDbUpdateCommand4.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Account", System.Data.OleDb.OleDbType.[Integer], 0, "Account"), New System.Data.OleDb.OleDbParameter("Titolo", System.Data.OleDb.OleDbType.VarWChar, 0, "Titolo"), New System.Data.OleDb.OleDbParameter("Nominativo", System.Data.OleDb.OleDbType.VarWChar, 0, "Nominativo"), New System.Data.OleDb.OleDbParameter("Area", System.Data.OleDb.OleDbType.SmallInt, 0, "Area"), New System.Data.OleDb.OleDbParameter("Ruolo", System.Data.OleDb.OleDbType.SmallInt, 0, "Ruolo"), New System.Data.OleDb.OleDbParameter("Autorizzazione", System.Data.OleDb.OleDbType.SmallInt, 0, "Autorizzazione"), New System.Data.OleDb.OleDbParameter("Username", System.Data.OleDb.OleDbType.VarWChar, 0, "Username"), New System.Data.OleDb.OleDbParameter("Password", System.Data.OleDb.OleDbType.VarWChar, 0, "Password"), New System.Data.OleDb.OleDbParameter("Password_UC", System.Data.OleDb.OleDbType.[Date], 0, "Password_UC"), New System.Data.OleDb.OleDbParameter("PasswordDispositiva", System.Data.OleDb.OleDbType.VarWChar, 0, "PasswordDispositiva"), New System.Data.OleDb.OleDbParameter("PasswordDispositiva_UC", System.Data.OleDb.OleDbType.[Date], 0, "PasswordDispositiva_UC"), New System.Data.OleDb.OleDbParameter("PasswordSalt", System.Data.OleDb.OleDbType.VarWChar, 0, "PasswordSalt"), New System.Data.OleDb.OleDbParameter("Indirizzo", System.Data.OleDb.OleDbType.VarWChar, 0, "Indirizzo"), New System.Data.OleDb.OleDbParameter("CAP", System.Data.OleDb.OleDbType.VarWChar, 0, "CAP"), New System.Data.OleDb.OleDbParameter("Citta", System.Data.OleDb.OleDbType.VarWChar, 0, "Citta"), New System.Data.OleDb.OleDbParameter("Provincia", System.Data.OleDb.OleDbType.VarWChar, 0, "Provincia"), New System.Data.OleDb.OleDbParameter("Telefono1", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono1"), New System.Data.OleDb.OleDbParameter("Telefono2", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono2"), New System.Data.OleDb.OleDbParameter("Telefono3", System.Data.OleDb.OleDbType.VarWChar, 0, "Telefono3"), New System.Data.OleDb.OleDbParameter("Cellulare1", System.Data.OleDb.OleDbType.VarWChar, 0, "Cellulare1"), New System.Data.OleDb.OleDbParameter("Fax", System.Data.OleDb.OleDbType.VarWChar, 0, "Fax"), New System.Data.OleDb.OleDbParameter("EMail", System.Data.OleDb.OleDbType.VarWChar, 0, "EMail"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand4
      '
      Me.OleDbDeleteCommand4.CommandText = "DELETE FROM `Personale` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand4.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand4.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daPersonale
      '
      Me.daPersonale.DeleteCommand = Me.OleDbDeleteCommand4
      Me.daPersonale.InsertCommand = Me.OleDbInsertCommand4
      Me.daPersonale.SelectCommand = Me.OleDbSelectCommand4
      Me.daPersonale.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Personale", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Account", "Account"), New System.Data.Common.DataColumnMapping("Titolo", "Titolo"), New System.Data.Common.DataColumnMapping("Nominativo", "Nominativo"), New System.Data.Common.DataColumnMapping("Area", "Area"), New System.Data.Common.DataColumnMapping("Ruolo", "Ruolo"), New System.Data.Common.DataColumnMapping("Autorizzazione", "Autorizzazione"), New System.Data.Common.DataColumnMapping("Username", "Username"), New System.Data.Common.DataColumnMapping("Password", "Password"), New System.Data.Common.DataColumnMapping("Password_UC", "Password_UC"), New System.Data.Common.DataColumnMapping("PasswordDispositiva", "PasswordDispositiva"), New System.Data.Common.DataColumnMapping("PasswordDispositiva_UC", "PasswordDispositiva_UC"), New System.Data.Common.DataColumnMapping("PasswordSalt", "PasswordSalt"), New System.Data.Common.DataColumnMapping("Indirizzo", "Indirizzo"), New System.Data.Common.DataColumnMapping("CAP", "CAP"), New System.Data.Common.DataColumnMapping("Citta", "Citta"), New System.Data.Common.DataColumnMapping("Provincia", "Provincia"), New System.Data.Common.DataColumnMapping("Telefono1", "Telefono1"), New System.Data.Common.DataColumnMapping("Telefono2", "Telefono2"), New System.Data.Common.DataColumnMapping("Telefono3", "Telefono3"), New System.Data.Common.DataColumnMapping("Cellulare1", "Cellulare1"), New System.Data.Common.DataColumnMapping("Fax", "Fax"), New System.Data.Common.DataColumnMapping("EMail", "EMail"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daPersonale.UpdateCommand = Me.OleDbUpdateCommand4
      '
      'OleDbSelectCommand5
      '
      Me.OleDbSelectCommand5.CommandText = resources.GetString("OleDbSelectCommand5.CommandText")
      Me.OleDbSelectCommand5.Connection = Me.dcDBArchCartelle
      Me.OleDbSelectCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDRicovero", System.Data.OleDb.OleDbType.[Integer], 0, "IDRicovero")})
      '
      'OleDbInsertCommand5
      '
      Me.OleDbInsertCommand5.CommandText = resources.GetString("OleDbInsertCommand5.CommandText")
      Me.OleDbInsertCommand5.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("IDCartella", System.Data.OleDb.OleDbType.[Integer], 0, "IDCartella"), New System.Data.OleDb.OleDbParameter("IDRicovero", System.Data.OleDb.OleDbType.[Integer], 0, "IDRicovero"), New System.Data.OleDb.OleDbParameter("IDTipoRichiesta", System.Data.OleDb.OleDbType.[Integer], 0, "IDTipoRichiesta"), New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta"), New System.Data.OleDb.OleDbParameter("DataUltimata", System.Data.OleDb.OleDbType.[Date], 0, "DataUltimata"), New System.Data.OleDb.OleDbParameter("DataConsegna", System.Data.OleDb.OleDbType.[Date], 0, "DataConsegna"), New System.Data.OleDb.OleDbParameter("DataRestituzione", System.Data.OleDb.OleDbType.[Date], 0, "DataRestituzione"), New System.Data.OleDb.OleDbParameter("NumeroCopie", System.Data.OleDb.OleDbType.[Integer], 0, "NumeroCopie"), New System.Data.OleDb.OleDbParameter("Bolla_Data", System.Data.OleDb.OleDbType.[Date], 0, "Bolla_Data"), New System.Data.OleDb.OleDbParameter("Bolla_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Bolla_Numero"), New System.Data.OleDb.OleDbParameter("Richiedente", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Richiedente"), New System.Data.OleDb.OleDbParameter("Consegnata", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Consegnata"), New System.Data.OleDb.OleDbParameter("Spedita", System.Data.OleDb.OleDbType.[Boolean], 0, "Spedita"), New System.Data.OleDb.OleDbParameter("Delega", System.Data.OleDb.OleDbType.[Boolean], 0, "Delega"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand5
      '
      Me.OleDbUpdateCommand5.CommandText = resources.GetString("OleDbUpdateCommand5.CommandText")
      Me.OleDbUpdateCommand5.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("IDPaziente", System.Data.OleDb.OleDbType.[Integer], 0, "IDPaziente"), New System.Data.OleDb.OleDbParameter("IDCartella", System.Data.OleDb.OleDbType.[Integer], 0, "IDCartella"), New System.Data.OleDb.OleDbParameter("IDRicovero", System.Data.OleDb.OleDbType.[Integer], 0, "IDRicovero"), New System.Data.OleDb.OleDbParameter("IDTipoRichiesta", System.Data.OleDb.OleDbType.[Integer], 0, "IDTipoRichiesta"), New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta"), New System.Data.OleDb.OleDbParameter("DataUltimata", System.Data.OleDb.OleDbType.[Date], 0, "DataUltimata"), New System.Data.OleDb.OleDbParameter("DataConsegna", System.Data.OleDb.OleDbType.[Date], 0, "DataConsegna"), New System.Data.OleDb.OleDbParameter("DataRestituzione", System.Data.OleDb.OleDbType.[Date], 0, "DataRestituzione"), New System.Data.OleDb.OleDbParameter("NumeroCopie", System.Data.OleDb.OleDbType.[Integer], 0, "NumeroCopie"), New System.Data.OleDb.OleDbParameter("Bolla_Data", System.Data.OleDb.OleDbType.[Date], 0, "Bolla_Data"), New System.Data.OleDb.OleDbParameter("Bolla_Numero", System.Data.OleDb.OleDbType.VarWChar, 0, "Bolla_Numero"), New System.Data.OleDb.OleDbParameter("Richiedente", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Richiedente"), New System.Data.OleDb.OleDbParameter("Consegnata", System.Data.OleDb.OleDbType.LongVarWChar, 0, "Consegnata"), New System.Data.OleDb.OleDbParameter("Spedita", System.Data.OleDb.OleDbType.[Boolean], 0, "Spedita"), New System.Data.OleDb.OleDbParameter("Delega", System.Data.OleDb.OleDbType.[Boolean], 0, "Delega"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand5
      '
      Me.OleDbDeleteCommand5.CommandText = "DELETE FROM `Paziente_Richiesta` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand5.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand5.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daPaziente_Richiesta
      '
      Me.daPaziente_Richiesta.DeleteCommand = Me.OleDbDeleteCommand5
      Me.daPaziente_Richiesta.InsertCommand = Me.OleDbInsertCommand5
      Me.daPaziente_Richiesta.SelectCommand = Me.OleDbSelectCommand5
      Me.daPaziente_Richiesta.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente_Richiesta", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDPaziente", "IDPaziente"), New System.Data.Common.DataColumnMapping("IDCartella", "IDCartella"), New System.Data.Common.DataColumnMapping("IDRicovero", "IDRicovero"), New System.Data.Common.DataColumnMapping("IDTipoRichiesta", "IDTipoRichiesta"), New System.Data.Common.DataColumnMapping("DataRichiesta", "DataRichiesta"), New System.Data.Common.DataColumnMapping("DataUltimata", "DataUltimata"), New System.Data.Common.DataColumnMapping("DataConsegna", "DataConsegna"), New System.Data.Common.DataColumnMapping("DataRestituzione", "DataRestituzione"), New System.Data.Common.DataColumnMapping("NumeroCopie", "NumeroCopie"), New System.Data.Common.DataColumnMapping("Bolla_Data", "Bolla_Data"), New System.Data.Common.DataColumnMapping("Bolla_Numero", "Bolla_Numero"), New System.Data.Common.DataColumnMapping("Richiedente", "Richiedente"), New System.Data.Common.DataColumnMapping("Consegnata", "Consegnata"), New System.Data.Common.DataColumnMapping("Spedita", "Spedita"), New System.Data.Common.DataColumnMapping("Delega", "Delega"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daPaziente_Richiesta.UpdateCommand = Me.OleDbUpdateCommand5
      '
      'OleDbSelectCommand6
      '
      Me.OleDbSelectCommand6.CommandText = "SELECT     ID, Codice, Descrizione, Lock_IDUsers, Lock_DateTime, IDUsersCreate, " & _
          "DataCreate, IDUsers, DataUM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         LTPrimariato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORDER BY" & _
          " Codice, Descrizione"
      Me.OleDbSelectCommand6.Connection = Me.dcDBArchCartelle
      '
      'OleDbInsertCommand6
      '
      Me.OleDbInsertCommand6.CommandText = "INSERT INTO `LTPrimariato` (`Codice`, `Descrizione`, `Lock_IDUsers`, `Lock_DateT" & _
          "ime`, `IDUsersCreate`, `DataCreate`, `IDUsers`, `DataUM`) VALUES (?, ?, ?, ?, ?, " & _
          "?, ?, ?)"
      Me.OleDbInsertCommand6.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand6
      '
      Me.OleDbUpdateCommand6.CommandText = "UPDATE `LTPrimariato` SET `Codice` = ?, `Descrizione` = ?, `Lock_IDUsers` = ?, `" & _
          "Lock_DateTime` = ?, `IDUsersCreate` = ?, `DataCreate` = ?, `IDUsers` = ?, `DataU" & _
          "M` = ? WHERE ((`ID` = ?))"
      Me.OleDbUpdateCommand6.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand6
      '
      Me.OleDbDeleteCommand6.CommandText = "DELETE FROM `LTPrimariato` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand6.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daLTPrimariato
      '
      Me.daLTPrimariato.DeleteCommand = Me.OleDbDeleteCommand6
      Me.daLTPrimariato.InsertCommand = Me.OleDbInsertCommand6
      Me.daLTPrimariato.SelectCommand = Me.OleDbSelectCommand6
      Me.daLTPrimariato.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTPrimariato", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daLTPrimariato.UpdateCommand = Me.OleDbUpdateCommand6
      '
      'OleDbSelectCommand7
      '
      Me.OleDbSelectCommand7.CommandText = "SELECT     LTRegime.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         LTRegime" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORD" & _
          "ER BY Codice, Descrizione"
      Me.OleDbSelectCommand7.Connection = Me.dcDBArchCartelle
      '
      'OleDbInsertCommand7
      '
      Me.OleDbInsertCommand7.CommandText = "INSERT INTO `LTRegime` (`Codice`, `Descrizione`, `Lock_IDUsers`, `Lock_DateTime`" & _
          ", `IDUsersCreate`, `DataCreate`, `IDUsers`, `DataUM`) VALUES (?, ?, ?, ?, ?, ?, ?" & _
          ", ?)"
      Me.OleDbInsertCommand7.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand7
      '
      Me.OleDbUpdateCommand7.CommandText = "UPDATE `LTRegime` SET `Codice` = ?, `Descrizione` = ?, `Lock_IDUsers` = ?, `Lock_" & _
          "DateTime` = ?, `IDUsersCreate` = ?, `DataCreate` = ?, `IDUsers` = ?, `DataUM` = " & _
          "? WHERE ((`ID` = ?))"
      Me.OleDbUpdateCommand7.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand7
      '
      Me.OleDbDeleteCommand7.CommandText = "DELETE FROM `LTRegime` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand7.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daLTRegime
      '
      Me.daLTRegime.DeleteCommand = Me.OleDbDeleteCommand7
      Me.daLTRegime.InsertCommand = Me.OleDbInsertCommand7
      Me.daLTRegime.SelectCommand = Me.OleDbSelectCommand7
      Me.daLTRegime.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTRegime", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daLTRegime.UpdateCommand = Me.OleDbUpdateCommand7
      '
      'OleDbSelectCommand8
      '
      Me.OleDbSelectCommand8.CommandText = "SELECT     LTTipoRichiesta.*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         LTTipoRichiesta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORD" & _
          "ER BY Codice, Descrizione"
      Me.OleDbSelectCommand8.Connection = Me.dcDBArchCartelle
      '
      'OleDbInsertCommand8
      '
      Me.OleDbInsertCommand8.CommandText = "INSERT INTO `LTTipoRichiesta` (`Codice`, `Descrizione`, `Lock_IDUsers`, `Lock_Da" & _
          "teTime`, `IDUsersCreate`, `DataCreate`, `IDUsers`, `DataUM`) VALUES (?, ?, ?, ?, " & _
          "?, ?, ?, ?)"
      Me.OleDbInsertCommand8.Connection = Me.dcDBArchCartelle
      Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM")})
      '
      'OleDbUpdateCommand8
      '
      Me.OleDbUpdateCommand8.CommandText = "UPDATE `LTTipoRichiesta` SET `Codice` = ?, `Descrizione` = ?, `Lock_IDUsers` = ?," & _
          " `Lock_DateTime` = ?, `IDUsersCreate` = ?, `DataCreate` = ?, `IDUsers` = ?, `Dat" & _
          "aUM` = ? WHERE ((`ID` = ?))"
      Me.OleDbUpdateCommand8.Connection = Me.dcDBArchCartelle
      Me.OleDbUpdateCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Codice", System.Data.OleDb.OleDbType.VarWChar, 0, "Codice"), New System.Data.OleDb.OleDbParameter("Descrizione", System.Data.OleDb.OleDbType.VarWChar, 0, "Descrizione"), New System.Data.OleDb.OleDbParameter("Lock_IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "Lock_IDUsers"), New System.Data.OleDb.OleDbParameter("Lock_DateTime", System.Data.OleDb.OleDbType.[Date], 0, "Lock_DateTime"), New System.Data.OleDb.OleDbParameter("IDUsersCreate", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsersCreate"), New System.Data.OleDb.OleDbParameter("DataCreate", System.Data.OleDb.OleDbType.[Date], 0, "DataCreate"), New System.Data.OleDb.OleDbParameter("IDUsers", System.Data.OleDb.OleDbType.[Integer], 0, "IDUsers"), New System.Data.OleDb.OleDbParameter("DataUM", System.Data.OleDb.OleDbType.[Date], 0, "DataUM"), New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'OleDbDeleteCommand8
      '
      Me.OleDbDeleteCommand8.CommandText = "DELETE FROM `LTTipoRichiesta` WHERE ((`ID` = ?))"
      Me.OleDbDeleteCommand8.Connection = Me.dcDBArchCartelle
      Me.OleDbDeleteCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing)})
      '
      'daLTTipoRichiesta
      '
      Me.daLTTipoRichiesta.DeleteCommand = Me.OleDbDeleteCommand8
      Me.daLTTipoRichiesta.InsertCommand = Me.OleDbInsertCommand8
      Me.daLTTipoRichiesta.SelectCommand = Me.OleDbSelectCommand8
      Me.daLTTipoRichiesta.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "LTTipoRichiesta", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Codice", "Codice"), New System.Data.Common.DataColumnMapping("Descrizione", "Descrizione"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM")})})
      Me.daLTTipoRichiesta.UpdateCommand = Me.OleDbUpdateCommand8
      '
      'OleDbSelectCommand10
      '
      Me.OleDbSelectCommand10.CommandText = resources.GetString("OleDbSelectCommand10.CommandText")
      Me.OleDbSelectCommand10.Connection = Me.dcDBArchCartelle
      Me.OleDbSelectCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta"), New System.Data.OleDb.OleDbParameter("DataRichiesta1", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta")})
      '
      'daPaziente_Richiesta_ElencoDaUltimare
      '
      Me.daPaziente_Richiesta_ElencoDaUltimare.SelectCommand = Me.OleDbSelectCommand10
      Me.daPaziente_Richiesta_ElencoDaUltimare.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente_Richiesta", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDPaziente", "IDPaziente"), New System.Data.Common.DataColumnMapping("IDCartella", "IDCartella"), New System.Data.Common.DataColumnMapping("IDRicovero", "IDRicovero"), New System.Data.Common.DataColumnMapping("IDTipoRichiesta", "IDTipoRichiesta"), New System.Data.Common.DataColumnMapping("DataRichiesta", "DataRichiesta"), New System.Data.Common.DataColumnMapping("DataUltimata", "DataUltimata"), New System.Data.Common.DataColumnMapping("DataConsegna", "DataConsegna"), New System.Data.Common.DataColumnMapping("DataRestituzione", "DataRestituzione"), New System.Data.Common.DataColumnMapping("NumeroCopie", "NumeroCopie"), New System.Data.Common.DataColumnMapping("Bolla_Data", "Bolla_Data"), New System.Data.Common.DataColumnMapping("Bolla_Numero", "Bolla_Numero"), New System.Data.Common.DataColumnMapping("Richiedente", "Richiedente"), New System.Data.Common.DataColumnMapping("Consegnata", "Consegnata"), New System.Data.Common.DataColumnMapping("Spedita", "Spedita"), New System.Data.Common.DataColumnMapping("Delega", "Delega"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM"), New System.Data.Common.DataColumnMapping("Cognome", "Cognome"), New System.Data.Common.DataColumnMapping("Nome", "Nome"), New System.Data.Common.DataColumnMapping("Cartella_Numero", "Cartella_Numero"), New System.Data.Common.DataColumnMapping("Ricovero_Numero", "Ricovero_Numero"), New System.Data.Common.DataColumnMapping("DataAccettazione", "DataAccettazione"), New System.Data.Common.DataColumnMapping("DataDimissione", "DataDimissione"), New System.Data.Common.DataColumnMapping("Diagnosi", "Diagnosi")})})
      '
      'daPaziente_Richiesta_Elenco
      '
      Me.daPaziente_Richiesta_Elenco.SelectCommand = Me.OleDbCommand1
      Me.daPaziente_Richiesta_Elenco.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Paziente_Richiesta", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("IDPaziente", "IDPaziente"), New System.Data.Common.DataColumnMapping("IDCartella", "IDCartella"), New System.Data.Common.DataColumnMapping("IDRicovero", "IDRicovero"), New System.Data.Common.DataColumnMapping("IDTipoRichiesta", "IDTipoRichiesta"), New System.Data.Common.DataColumnMapping("DataRichiesta", "DataRichiesta"), New System.Data.Common.DataColumnMapping("DataUltimata", "DataUltimata"), New System.Data.Common.DataColumnMapping("DataConsegna", "DataConsegna"), New System.Data.Common.DataColumnMapping("DataRestituzione", "DataRestituzione"), New System.Data.Common.DataColumnMapping("NumeroCopie", "NumeroCopie"), New System.Data.Common.DataColumnMapping("Bolla_Data", "Bolla_Data"), New System.Data.Common.DataColumnMapping("Bolla_Numero", "Bolla_Numero"), New System.Data.Common.DataColumnMapping("Richiedente", "Richiedente"), New System.Data.Common.DataColumnMapping("Consegnata", "Consegnata"), New System.Data.Common.DataColumnMapping("Spedita", "Spedita"), New System.Data.Common.DataColumnMapping("Delega", "Delega"), New System.Data.Common.DataColumnMapping("Lock_IDUsers", "Lock_IDUsers"), New System.Data.Common.DataColumnMapping("Lock_DateTime", "Lock_DateTime"), New System.Data.Common.DataColumnMapping("IDUsersCreate", "IDUsersCreate"), New System.Data.Common.DataColumnMapping("DataCreate", "DataCreate"), New System.Data.Common.DataColumnMapping("IDUsers", "IDUsers"), New System.Data.Common.DataColumnMapping("DataUM", "DataUM"), New System.Data.Common.DataColumnMapping("Cognome", "Cognome"), New System.Data.Common.DataColumnMapping("Nome", "Nome"), New System.Data.Common.DataColumnMapping("Cartella_Numero", "Cartella_Numero"), New System.Data.Common.DataColumnMapping("Ricovero_Numero", "Ricovero_Numero"), New System.Data.Common.DataColumnMapping("DataAccettazione", "DataAccettazione"), New System.Data.Common.DataColumnMapping("DataDimissione", "DataDimissione"), New System.Data.Common.DataColumnMapping("Diagnosi", "Diagnosi")})})
      '
      'OleDbCommand1
      '
      Me.OleDbCommand1.CommandText = resources.GetString("OleDbCommand1.CommandText")
      Me.OleDbCommand1.Connection = Me.dcDBArchCartelle
      Me.OleDbCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("DataRichiesta", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta"), New System.Data.OleDb.OleDbParameter("DataRichiesta1", System.Data.OleDb.OleDbType.[Date], 0, "DataRichiesta")})

   End Sub

#End Region

End Class
