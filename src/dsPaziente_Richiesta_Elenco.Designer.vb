'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPaziente_Richiesta_Elenco"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class dsPaziente_Richiesta_Elenco
    Inherits Global.System.Data.DataSet
    
    Private tablePaziente_Richiesta As Paziente_RichiestaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Paziente_Richiesta")) Is Nothing) Then
                MyBase.Tables.Add(New Paziente_RichiestaDataTable(ds.Tables("Paziente_Richiesta")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Paziente_Richiesta() As Paziente_RichiestaDataTable
        Get
            Return Me.tablePaziente_Richiesta
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsPaziente_Richiesta_Elenco = CType(MyBase.Clone,dsPaziente_Richiesta_Elenco)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("Paziente_Richiesta")) Is Nothing) Then
                MyBase.Tables.Add(New Paziente_RichiestaDataTable(ds.Tables("Paziente_Richiesta")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePaziente_Richiesta = CType(MyBase.Tables("Paziente_Richiesta"),Paziente_RichiestaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaziente_Richiesta) Is Nothing) Then
                Me.tablePaziente_Richiesta.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPaziente_Richiesta_Elenco"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPaziente_Richiesta_Elenco.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePaziente_Richiesta = New Paziente_RichiestaDataTable
        MyBase.Tables.Add(Me.tablePaziente_Richiesta)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePaziente_Richiesta() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsPaziente_Richiesta_Elenco = New dsPaziente_Richiesta_Elenco
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub Paziente_RichiestaRowChangeEventHandler(ByVal sender As Object, ByVal e As Paziente_RichiestaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Paziente_RichiestaDataTable
        Inherits Global.System.Data.TypedTableBase(Of Paziente_RichiestaRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDPaziente As Global.System.Data.DataColumn
        
        Private columnIDCartella As Global.System.Data.DataColumn
        
        Private columnIDRicovero As Global.System.Data.DataColumn
        
        Private columnIDTipoRichiesta As Global.System.Data.DataColumn
        
        Private columnDataRichiesta As Global.System.Data.DataColumn
        
        Private columnDataUltimata As Global.System.Data.DataColumn
        
        Private columnDataConsegna As Global.System.Data.DataColumn
        
        Private columnDataRestituzione As Global.System.Data.DataColumn
        
        Private columnNumeroCopie As Global.System.Data.DataColumn
        
        Private columnBolla_Data As Global.System.Data.DataColumn
        
        Private columnBolla_Numero As Global.System.Data.DataColumn
        
        Private columnRichiedente As Global.System.Data.DataColumn
        
        Private columnConsegnata As Global.System.Data.DataColumn
        
        Private columnSpedita As Global.System.Data.DataColumn
        
        Private columnDelega As Global.System.Data.DataColumn
        
        Private columnLock_IDUsers As Global.System.Data.DataColumn
        
        Private columnLock_DateTime As Global.System.Data.DataColumn
        
        Private columnIDUsersCreate As Global.System.Data.DataColumn
        
        Private columnDataCreate As Global.System.Data.DataColumn
        
        Private columnIDUsers As Global.System.Data.DataColumn
        
        Private columnDataUM As Global.System.Data.DataColumn
        
        Private columnCognome As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnCartella_Numero As Global.System.Data.DataColumn
        
        Private columnRicovero_Numero As Global.System.Data.DataColumn
        
        Private columnDataAccettazione As Global.System.Data.DataColumn
        
        Private columnDataDimissione As Global.System.Data.DataColumn
        
        Private columnDiagnosi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Paziente_Richiesta"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDPazienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPaziente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDCartellaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCartella
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDRicoveroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRicovero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDTipoRichiestaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTipoRichiesta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataRichiestaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataRichiesta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataUltimataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataUltimata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataConsegnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataConsegna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataRestituzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataRestituzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroCopieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroCopie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bolla_DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBolla_Data
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Bolla_NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBolla_Numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RichiedenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRichiedente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsegnataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsegnata
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SpeditaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpedita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DelegaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelega
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lock_IDUsersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLock_IDUsers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Lock_DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLock_DateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDUsersCreateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsersCreate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataCreateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDUsersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataUM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CognomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCognome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Cartella_NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCartella_Numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Ricovero_NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRicovero_Numero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataAccettazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAccettazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataDimissioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDimissione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiagnosiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiagnosi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Paziente_RichiestaRow
            Get
                Return CType(Me.Rows(index),Paziente_RichiestaRow)
            End Get
        End Property
        
        Public Event Paziente_RichiestaRowChanging As Paziente_RichiestaRowChangeEventHandler
        
        Public Event Paziente_RichiestaRowChanged As Paziente_RichiestaRowChangeEventHandler
        
        Public Event Paziente_RichiestaRowDeleting As Paziente_RichiestaRowChangeEventHandler
        
        Public Event Paziente_RichiestaRowDeleted As Paziente_RichiestaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPaziente_RichiestaRow(ByVal row As Paziente_RichiestaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPaziente_RichiestaRow( _
                    ByVal IDPaziente As Integer,  _
                    ByVal IDCartella As Integer,  _
                    ByVal IDRicovero As Integer,  _
                    ByVal IDTipoRichiesta As Integer,  _
                    ByVal DataRichiesta As Date,  _
                    ByVal DataUltimata As Date,  _
                    ByVal DataConsegna As Date,  _
                    ByVal DataRestituzione As Date,  _
                    ByVal NumeroCopie As Integer,  _
                    ByVal Bolla_Data As Date,  _
                    ByVal Bolla_Numero As String,  _
                    ByVal Richiedente As String,  _
                    ByVal Consegnata As String,  _
                    ByVal Spedita As Boolean,  _
                    ByVal Delega As Boolean,  _
                    ByVal Lock_IDUsers As Integer,  _
                    ByVal Lock_DateTime As Date,  _
                    ByVal IDUsersCreate As Integer,  _
                    ByVal DataCreate As Date,  _
                    ByVal IDUsers As Integer,  _
                    ByVal DataUM As Date,  _
                    ByVal Cognome As String,  _
                    ByVal Nome As String,  _
                    ByVal Cartella_Numero As String,  _
                    ByVal Ricovero_Numero As String,  _
                    ByVal DataAccettazione As Date,  _
                    ByVal DataDimissione As Date,  _
                    ByVal Diagnosi As String) As Paziente_RichiestaRow
            Dim rowPaziente_RichiestaRow As Paziente_RichiestaRow = CType(Me.NewRow,Paziente_RichiestaRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDPaziente, IDCartella, IDRicovero, IDTipoRichiesta, DataRichiesta, DataUltimata, DataConsegna, DataRestituzione, NumeroCopie, Bolla_Data, Bolla_Numero, Richiedente, Consegnata, Spedita, Delega, Lock_IDUsers, Lock_DateTime, IDUsersCreate, DataCreate, IDUsers, DataUM, Cognome, Nome, Cartella_Numero, Ricovero_Numero, DataAccettazione, DataDimissione, Diagnosi}
            rowPaziente_RichiestaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPaziente_RichiestaRow)
            Return rowPaziente_RichiestaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Paziente_RichiestaDataTable = CType(MyBase.Clone,Paziente_RichiestaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Paziente_RichiestaDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDPaziente = MyBase.Columns("IDPaziente")
            Me.columnIDCartella = MyBase.Columns("IDCartella")
            Me.columnIDRicovero = MyBase.Columns("IDRicovero")
            Me.columnIDTipoRichiesta = MyBase.Columns("IDTipoRichiesta")
            Me.columnDataRichiesta = MyBase.Columns("DataRichiesta")
            Me.columnDataUltimata = MyBase.Columns("DataUltimata")
            Me.columnDataConsegna = MyBase.Columns("DataConsegna")
            Me.columnDataRestituzione = MyBase.Columns("DataRestituzione")
            Me.columnNumeroCopie = MyBase.Columns("NumeroCopie")
            Me.columnBolla_Data = MyBase.Columns("Bolla_Data")
            Me.columnBolla_Numero = MyBase.Columns("Bolla_Numero")
            Me.columnRichiedente = MyBase.Columns("Richiedente")
            Me.columnConsegnata = MyBase.Columns("Consegnata")
            Me.columnSpedita = MyBase.Columns("Spedita")
            Me.columnDelega = MyBase.Columns("Delega")
            Me.columnLock_IDUsers = MyBase.Columns("Lock_IDUsers")
            Me.columnLock_DateTime = MyBase.Columns("Lock_DateTime")
            Me.columnIDUsersCreate = MyBase.Columns("IDUsersCreate")
            Me.columnDataCreate = MyBase.Columns("DataCreate")
            Me.columnIDUsers = MyBase.Columns("IDUsers")
            Me.columnDataUM = MyBase.Columns("DataUM")
            Me.columnCognome = MyBase.Columns("Cognome")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnCartella_Numero = MyBase.Columns("Cartella_Numero")
            Me.columnRicovero_Numero = MyBase.Columns("Ricovero_Numero")
            Me.columnDataAccettazione = MyBase.Columns("DataAccettazione")
            Me.columnDataDimissione = MyBase.Columns("DataDimissione")
            Me.columnDiagnosi = MyBase.Columns("Diagnosi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDPaziente = New Global.System.Data.DataColumn("IDPaziente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPaziente)
            Me.columnIDCartella = New Global.System.Data.DataColumn("IDCartella", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCartella)
            Me.columnIDRicovero = New Global.System.Data.DataColumn("IDRicovero", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRicovero)
            Me.columnIDTipoRichiesta = New Global.System.Data.DataColumn("IDTipoRichiesta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTipoRichiesta)
            Me.columnDataRichiesta = New Global.System.Data.DataColumn("DataRichiesta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataRichiesta)
            Me.columnDataUltimata = New Global.System.Data.DataColumn("DataUltimata", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataUltimata)
            Me.columnDataConsegna = New Global.System.Data.DataColumn("DataConsegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataConsegna)
            Me.columnDataRestituzione = New Global.System.Data.DataColumn("DataRestituzione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataRestituzione)
            Me.columnNumeroCopie = New Global.System.Data.DataColumn("NumeroCopie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroCopie)
            Me.columnBolla_Data = New Global.System.Data.DataColumn("Bolla_Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBolla_Data)
            Me.columnBolla_Numero = New Global.System.Data.DataColumn("Bolla_Numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBolla_Numero)
            Me.columnRichiedente = New Global.System.Data.DataColumn("Richiedente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRichiedente)
            Me.columnConsegnata = New Global.System.Data.DataColumn("Consegnata", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegnata)
            Me.columnSpedita = New Global.System.Data.DataColumn("Spedita", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpedita)
            Me.columnDelega = New Global.System.Data.DataColumn("Delega", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelega)
            Me.columnLock_IDUsers = New Global.System.Data.DataColumn("Lock_IDUsers", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLock_IDUsers)
            Me.columnLock_DateTime = New Global.System.Data.DataColumn("Lock_DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLock_DateTime)
            Me.columnIDUsersCreate = New Global.System.Data.DataColumn("IDUsersCreate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsersCreate)
            Me.columnDataCreate = New Global.System.Data.DataColumn("DataCreate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreate)
            Me.columnIDUsers = New Global.System.Data.DataColumn("IDUsers", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsers)
            Me.columnDataUM = New Global.System.Data.DataColumn("DataUM", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataUM)
            Me.columnCognome = New Global.System.Data.DataColumn("Cognome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCognome)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnCartella_Numero = New Global.System.Data.DataColumn("Cartella_Numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCartella_Numero)
            Me.columnRicovero_Numero = New Global.System.Data.DataColumn("Ricovero_Numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRicovero_Numero)
            Me.columnDataAccettazione = New Global.System.Data.DataColumn("DataAccettazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAccettazione)
            Me.columnDataDimissione = New Global.System.Data.DataColumn("DataDimissione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDimissione)
            Me.columnDiagnosi = New Global.System.Data.DataColumn("Diagnosi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiagnosi)
            Me.columnID.AutoIncrement = true
            Me.columnBolla_Numero.MaxLength = 20
            Me.columnRichiedente.MaxLength = 536870910
            Me.columnConsegnata.MaxLength = 536870910
            Me.columnCognome.MaxLength = 30
            Me.columnNome.MaxLength = 30
            Me.columnCartella_Numero.MaxLength = 10
            Me.columnRicovero_Numero.MaxLength = 10
            Me.columnDiagnosi.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPaziente_RichiestaRow() As Paziente_RichiestaRow
            Return CType(Me.NewRow,Paziente_RichiestaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Paziente_RichiestaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Paziente_RichiestaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Paziente_RichiestaRowChanged(Me, New Paziente_RichiestaRowChangeEvent(CType(e.Row,Paziente_RichiestaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Paziente_RichiestaRowChanging(Me, New Paziente_RichiestaRowChangeEvent(CType(e.Row,Paziente_RichiestaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Paziente_RichiestaRowDeleted(Me, New Paziente_RichiestaRowChangeEvent(CType(e.Row,Paziente_RichiestaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Paziente_RichiestaRowDeleting(Me, New Paziente_RichiestaRowChangeEvent(CType(e.Row,Paziente_RichiestaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePaziente_RichiestaRow(ByVal row As Paziente_RichiestaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dsPaziente_Richiesta_Elenco = New dsPaziente_Richiesta_Elenco
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Paziente_RichiestaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Paziente_RichiestaRow
        Inherits Global.System.Data.DataRow
        
        Private tablePaziente_Richiesta As Paziente_RichiestaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaziente_Richiesta = CType(Me.Table,Paziente_RichiestaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDPaziente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDPazienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPaziente' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDPazienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCartella() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDCartellaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCartella' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDCartellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDRicovero() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDRicoveroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDRicovero' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDRicoveroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDTipoRichiesta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDTipoRichiestaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDTipoRichiesta' nella tabella 'Paziente_Richiesta' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDTipoRichiestaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataRichiesta() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataRichiestaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataRichiesta' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataRichiestaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataUltimata() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataUltimataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataUltimata' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataUltimataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataConsegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataRestituzione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataRestituzioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataRestituzione' nella tabella 'Paziente_Richiesta' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataRestituzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroCopie() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.NumeroCopieColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumeroCopie' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.NumeroCopieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bolla_Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Bolla_DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Bolla_Data' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Bolla_DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bolla_Numero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Bolla_NumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Bolla_Numero' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Bolla_NumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Richiedente() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.RichiedenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Richiedente' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.RichiedenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Consegnata() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.ConsegnataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Consegnata' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.ConsegnataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Spedita() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.SpeditaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Spedita' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.SpeditaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Delega() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DelegaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Delega' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DelegaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lock_IDUsers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Lock_IDUsersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lock_IDUsers' nella tabella 'Paziente_Richiesta' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Lock_IDUsersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lock_DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Lock_DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lock_DateTime' nella tabella 'Paziente_Richiesta' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Lock_DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsersCreate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDUsersCreateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUsersCreate' nella tabella 'Paziente_Richiesta' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDUsersCreateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataCreate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataCreateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreate' nella tabella 'Paziente_Richiesta' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataCreateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.IDUsersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUsers' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.IDUsersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataUM() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataUMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataUM' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cognome() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.CognomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cognome' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.CognomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nome' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cartella_Numero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Cartella_NumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cartella_Numero' nella tabella 'Paziente_Richiesta' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Cartella_NumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ricovero_Numero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.Ricovero_NumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ricovero_Numero' nella tabella 'Paziente_Richiesta' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.Ricovero_NumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAccettazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataAccettazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAccettazione' nella tabella 'Paziente_Richiesta' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataAccettazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDimissione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DataDimissioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataDimissione' nella tabella 'Paziente_Richiesta' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DataDimissioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Diagnosi() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Richiesta.DiagnosiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Diagnosi' nella tabella 'Paziente_Richiesta' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Richiesta.DiagnosiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tablePaziente_Richiesta.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDPazienteNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDPazienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDPazienteNull()
            Me(Me.tablePaziente_Richiesta.IDPazienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCartellaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDCartellaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCartellaNull()
            Me(Me.tablePaziente_Richiesta.IDCartellaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDRicoveroNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDRicoveroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDRicoveroNull()
            Me(Me.tablePaziente_Richiesta.IDRicoveroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDTipoRichiestaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDTipoRichiestaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDTipoRichiestaNull()
            Me(Me.tablePaziente_Richiesta.IDTipoRichiestaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataRichiestaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataRichiestaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataRichiestaNull()
            Me(Me.tablePaziente_Richiesta.DataRichiestaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataUltimataNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataUltimataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataUltimataNull()
            Me(Me.tablePaziente_Richiesta.DataUltimataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tablePaziente_Richiesta.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataRestituzioneNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataRestituzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataRestituzioneNull()
            Me(Me.tablePaziente_Richiesta.DataRestituzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroCopieNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.NumeroCopieColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroCopieNull()
            Me(Me.tablePaziente_Richiesta.NumeroCopieColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBolla_DataNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Bolla_DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBolla_DataNull()
            Me(Me.tablePaziente_Richiesta.Bolla_DataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBolla_NumeroNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Bolla_NumeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBolla_NumeroNull()
            Me(Me.tablePaziente_Richiesta.Bolla_NumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRichiedenteNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.RichiedenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRichiedenteNull()
            Me(Me.tablePaziente_Richiesta.RichiedenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsegnataNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.ConsegnataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsegnataNull()
            Me(Me.tablePaziente_Richiesta.ConsegnataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpeditaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.SpeditaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpeditaNull()
            Me(Me.tablePaziente_Richiesta.SpeditaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDelegaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DelegaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDelegaNull()
            Me(Me.tablePaziente_Richiesta.DelegaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLock_IDUsersNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Lock_IDUsersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLock_IDUsersNull()
            Me(Me.tablePaziente_Richiesta.Lock_IDUsersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLock_DateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Lock_DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLock_DateTimeNull()
            Me(Me.tablePaziente_Richiesta.Lock_DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsersCreateNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDUsersCreateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsersCreateNull()
            Me(Me.tablePaziente_Richiesta.IDUsersCreateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataCreateNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataCreateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataCreateNull()
            Me(Me.tablePaziente_Richiesta.DataCreateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsersNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.IDUsersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsersNull()
            Me(Me.tablePaziente_Richiesta.IDUsersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataUMNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataUMNull()
            Me(Me.tablePaziente_Richiesta.DataUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCognomeNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.CognomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCognomeNull()
            Me(Me.tablePaziente_Richiesta.CognomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tablePaziente_Richiesta.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCartella_NumeroNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Cartella_NumeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCartella_NumeroNull()
            Me(Me.tablePaziente_Richiesta.Cartella_NumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRicovero_NumeroNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.Ricovero_NumeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRicovero_NumeroNull()
            Me(Me.tablePaziente_Richiesta.Ricovero_NumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAccettazioneNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataAccettazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAccettazioneNull()
            Me(Me.tablePaziente_Richiesta.DataAccettazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataDimissioneNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DataDimissioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataDimissioneNull()
            Me(Me.tablePaziente_Richiesta.DataDimissioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiagnosiNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Richiesta.DiagnosiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiagnosiNull()
            Me(Me.tablePaziente_Richiesta.DiagnosiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Paziente_RichiestaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Paziente_RichiestaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Paziente_RichiestaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Paziente_RichiestaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
