Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports C1.Win.C1Input
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Holds the lookup tables built once, when an instance is created. Each table loaded from the
''' database is paired with the SELECT that filled it and with a list of parameterized queries on
''' other tables that refer to its rows.
''' </summary>
Public Class DataTableComuni
	''' <summary>
	''' The area and role tables are built from in-memory arrays with integer IDs and have no query
	''' of their own.
	''' </summary>
	Public dtLTPersonale_Area As DataTable
	Public dtLTPersonale_Ruolo As DataTable
	Public dtLTPrimariato As DataTable
	Public dtLTRegime As DataTable
	Public dtLTTipoRichiesta As DataTable
       Public dtPersonale As DataTable
       Public dtPaziente As DataTable
       Public sSQLLTPrimariato As String
       Public sSQLLTRegime As String
	Public sSQLLTTipoRichiesta As String
       Public sSQLPersonale As String
       Public sSQLPaziente As String
       ''' <summary>
       ''' Each query in these lists takes one ? parameter, a row ID from the matching table, and
       ''' returns the IDs of rows in another table that point to it. aSQLPersonaleDelete is created
       ''' empty.
       ''' </summary>
       Public aSQLLTPrimariatoDelete As ArrayList
       Public aSQLLTRegimeDelete As ArrayList
       Public aSQLLTTipoRichiestaDelete As ArrayList
       Public aSQLPersonaleDelete As ArrayList
       Public aSQLPazienteDelete As ArrayList

       ''' <summary>
       ''' The tables are filled in order, and each database query runs once on dc here. An
       ''' exception in any load stops the constructor before the loaded flag is set.
       ''' </summary>
       Public Sub New(ByVal dc As System.Data.OleDb.OleDbConnection)
           dtLTPersonale_Area = Me.SetLookUpTable(aLTPersonale_Area, "Int")
           dtLTPersonale_Ruolo = Me.SetLookUpTable(aLTPersonale_Ruolo, "Int")

           aSQLLTPrimariatoDelete = New ArrayList(1)
           aSQLLTPrimariatoDelete.Add("SELECT ID FROM Paziente_Ricovero WHERE IDPrimariato = ?")
           sSQLLTPrimariato = "Select ID, Descrizione, Codice From LTPrimariato Order By Codice, Descrizione"
		dtLTPrimariato = Me.SetLookUpTableDB(dc, sSQLLTPrimariato)

           aSQLLTRegimeDelete = New ArrayList(1)
           aSQLLTRegimeDelete.Add("SELECT ID FROM Paziente_Ricovero WHERE IDRegime = ?")
           sSQLLTRegime = "Select ID, Descrizione, Codice From LTRegime Order By Codice, Descrizione"
           dtLTRegime = Me.SetLookUpTableDB(dc, sSQLLTRegime)

           aSQLLTTipoRichiestaDelete = New ArrayList(1)
           aSQLLTTipoRichiestaDelete.Add("SELECT ID FROM Paziente_Richiesta WHERE IDTipoRichiesta = ?")
           sSQLLTTipoRichiesta = "Select ID, Descrizione, Codice From LTTipoRichiesta Order By Codice, Descrizione"
           dtLTTipoRichiesta = Me.SetLookUpTableDB(dc, sSQLLTTipoRichiesta)

           aSQLPersonaleDelete = New ArrayList
           ' Descrizione joins Titolo and Nominativo with a space. For example, Titolo 'Dott.' and
           ' Nominativo 'Rossi' give 'Dott. Rossi'.
           sSQLPersonale = "Select ID, Titolo+' '+Nominativo As Descrizione, Titolo, Nominativo, Account, Area, Ruolo, EMail From Personale Order By Nominativo"
           dtPersonale = Me.SetLookUpTableDB(dc, sSQLPersonale)

           aSQLPazienteDelete = New ArrayList(3)
           aSQLPazienteDelete.Add("SELECT ID FROM Paziente_Cartella WHERE IDPaziente = ?")
           aSQLPazienteDelete.Add("SELECT ID FROM Paziente_Ricovero WHERE IDPaziente = ?")
           aSQLPazienteDelete.Add("SELECT ID FROM Paziente_Richiesta WHERE IDPaziente = ?")
           ' For example, Cognome 'Rossi', Nome 'Mario' and Sesso 'M' give the Descrizione 'Rossi
           ' Mario (M)'.
           sSQLPaziente = "Select ID, Cognome+' '+Nome+' ('+Sesso+')' As Descrizione From Paziente Order By Cognome, Nome"
           dtPaziente = Me.SetLookUpTableDB(dc, sSQLPaziente)

           ' Set only after every table above has loaded without throwing.
           lDataTableComuniCaricati = True

       End Sub

	''' <summary>
	''' Builds an empty two-column table, ID then Descrizione, and passes it with the array to
	''' LoadLookUpTable for filling. The columns are named and typed after they are added, which
	''' works because the table holds the same column objects.
	''' </summary>
	Public Function SetLookUpTable(ByVal aLookUpTable As System.Array, ByVal sTipoID As String) As DataTable
		Dim dt As New DataTable
		Dim colID As New DataColumn()
		Dim colDescrizione As New DataColumn()

		dt.Columns.AddRange(New DataColumn() {colID, colDescrizione})
		dt.TableName = "Table1"

		colID.ColumnName = "ID"
		' The match is exact and case-sensitive, since no Option Compare is set. Only "String"
		' gives text IDs; "Int", "string" or any other value gives Int32.
		If sTipoID = "String" Then
			colID.DataType = System.Type.GetType("System.String")
		Else
			colID.DataType = System.Type.GetType("System.Int32")
		End If

		colDescrizione.ColumnName = "Descrizione"
		colDescrizione.DataType = System.Type.GetType("System.String")

           LoadLookUpTable(dt, aLookUpTable, False)

		Return dt

       End Function

       ''' <summary>
       ''' Same as SetLookUpTable, but the table has three columns in the order ID, Codice,
       ''' Descrizione, and it is filled by LoadLookUpTable2.
       ''' </summary>
       Public Function SetLookUpTable2(ByVal aLookUpTable As System.Array, ByVal sTipoID As String) As DataTable
           Dim dt As New DataTable
           Dim colID As New DataColumn()
           Dim colCodice As New DataColumn()
           Dim colDescrizione As New DataColumn()

           dt.Columns.AddRange(New DataColumn() {colID, colCodice, colDescrizione})
           dt.TableName = "Table1"

           colID.ColumnName = "ID"
           If sTipoID = "String" Then
               colID.DataType = System.Type.GetType("System.String")
           Else
               colID.DataType = System.Type.GetType("System.Int32")
           End If

           colCodice.ColumnName = "Codice"
           colCodice.DataType = System.Type.GetType("System.String")

           colDescrizione.ColumnName = "Descrizione"
           colDescrizione.DataType = System.Type.GetType("System.String")

           LoadLookUpTable2(dt, aLookUpTable, False)

           Return dt

       End Function

       ''' <summary>
       ''' Unlike the array-based builders, ID here is always Int32, and only the ID and Descrizione
       ''' columns are defined before LoadLTDB runs sSQL.
       ''' </summary>
       Public Function SetLookUpTableDB(ByVal dc As System.Data.OleDb.OleDbConnection, ByVal sSQL As String) As DataTable
		Dim dt As New DataTable
		Dim colID As New DataColumn()
		Dim colDescrizione As New DataColumn()

		dt.Columns.AddRange(New DataColumn() {colID, colDescrizione})
		dt.TableName = "Table1"


           colID.ColumnName = "ID"
           colID.DataType = System.Type.GetType("System.Int32")


           colDescrizione.ColumnName = "Descrizione"
           colDescrizione.DataType = System.Type.GetType("System.String")

           LoadLTDB(dc, dt, sSQL, False, False)

		Return dt

	End Function


End Class
