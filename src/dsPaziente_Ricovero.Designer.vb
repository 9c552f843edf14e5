Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsPaziente_Ricovero"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsPaziente_Ricovero
    Inherits Global.System.Data.DataSet
    
    Private tablePaziente_Ricovero As Paziente_RicoveroDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Paziente_Ricovero")) Is Nothing) Then
                MyBase.Tables.Add(New Paziente_RicoveroDataTable(ds.Tables("Paziente_Ricovero")))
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
    Public ReadOnly Property Paziente_Ricovero() As Paziente_RicoveroDataTable
        Get
            Return Me.tablePaziente_Ricovero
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
        Dim cln As dsPaziente_Ricovero = CType(MyBase.Clone,dsPaziente_Ricovero)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Paziente_Ricovero")) Is Nothing) Then
                MyBase.Tables.Add(New Paziente_RicoveroDataTable(ds.Tables("Paziente_Ricovero")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
        Me.tablePaziente_Ricovero = CType(MyBase.Tables("Paziente_Ricovero"),Paziente_RicoveroDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaziente_Ricovero) Is Nothing) Then
                Me.tablePaziente_Ricovero.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsPaziente_Ricovero"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsPaziente_Ricovero.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePaziente_Ricovero = New Paziente_RicoveroDataTable()
        MyBase.Tables.Add(Me.tablePaziente_Ricovero)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePaziente_Ricovero() As Boolean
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
        Dim ds As dsPaziente_Ricovero = New dsPaziente_Ricovero()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    
    Public Delegate Sub Paziente_RicoveroRowChangeEventHandler(ByVal sender As Object, ByVal e As Paziente_RicoveroRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class Paziente_RicoveroDataTable
        Inherits Global.System.Data.TypedTableBase(Of Paziente_RicoveroRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnIDPaziente As Global.System.Data.DataColumn
        
        Private columnIDCartella As Global.System.Data.DataColumn
        
        Private columnIDPrimariato As Global.System.Data.DataColumn
        
        Private columnIDRegime As Global.System.Data.DataColumn
        
        Private columnRicovero_Numero As Global.System.Data.DataColumn
        
        Private columnDataAccettazione As Global.System.Data.DataColumn
        
        Private columnDataDimissione As Global.System.Data.DataColumn
        
        Private columnTrasferito As Global.System.Data.DataColumn
        
        Private columnDiagnosi As Global.System.Data.DataColumn
        
        Private columnLock_IDUsers As Global.System.Data.DataColumn
        
        Private columnLock_DateTime As Global.System.Data.DataColumn
        
        Private columnIDUsersCreate As Global.System.Data.DataColumn
        
        Private columnDataCreate As Global.System.Data.DataColumn
        
        Private columnIDUsers As Global.System.Data.DataColumn
        
        Private columnDataUM As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Paziente_Ricovero"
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
        Public ReadOnly Property IDPrimariatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPrimariato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDRegimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRegime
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
        Public ReadOnly Property TrasferitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrasferito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DiagnosiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiagnosi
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Paziente_RicoveroRow
            Get
                Return CType(Me.Rows(index),Paziente_RicoveroRow)
            End Get
        End Property
        
        Public Event Paziente_RicoveroRowChanging As Paziente_RicoveroRowChangeEventHandler
        
        Public Event Paziente_RicoveroRowChanged As Paziente_RicoveroRowChangeEventHandler
        
        Public Event Paziente_RicoveroRowDeleting As Paziente_RicoveroRowChangeEventHandler
        
        Public Event Paziente_RicoveroRowDeleted As Paziente_RicoveroRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPaziente_RicoveroRow(ByVal row As Paziente_RicoveroRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPaziente_RicoveroRow( _
                    ByVal IDPaziente As Integer,  _
                    ByVal IDCartella As Integer,  _
                    ByVal IDPrimariato As Integer,  _
                    ByVal IDRegime As Integer,  _
                    ByVal Ricovero_Numero As String,  _
                    ByVal DataAccettazione As Date,  _
                    ByVal DataDimissione As Date,  _
                    ByVal Trasferito As String,  _
                    ByVal Diagnosi As String,  _
                    ByVal Lock_IDUsers As Integer,  _
                    ByVal Lock_DateTime As Date,  _
                    ByVal IDUsersCreate As Integer,  _
                    ByVal DataCreate As Date,  _
                    ByVal IDUsers As Integer,  _
                    ByVal DataUM As Date) As Paziente_RicoveroRow
            Dim rowPaziente_RicoveroRow As Paziente_RicoveroRow = CType(Me.NewRow,Paziente_RicoveroRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDPaziente, IDCartella, IDPrimariato, IDRegime, Ricovero_Numero, DataAccettazione, DataDimissione, Trasferito, Diagnosi, Lock_IDUsers, Lock_DateTime, IDUsersCreate, DataCreate, IDUsers, DataUM}
            rowPaziente_RicoveroRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPaziente_RicoveroRow)
            Return rowPaziente_RicoveroRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As Paziente_RicoveroRow
            Return CType(Me.Rows.Find(New Object() {ID}),Paziente_RicoveroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Paziente_RicoveroDataTable = CType(MyBase.Clone,Paziente_RicoveroDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Paziente_RicoveroDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDPaziente = MyBase.Columns("IDPaziente")
            Me.columnIDCartella = MyBase.Columns("IDCartella")
            Me.columnIDPrimariato = MyBase.Columns("IDPrimariato")
            Me.columnIDRegime = MyBase.Columns("IDRegime")
            Me.columnRicovero_Numero = MyBase.Columns("Ricovero_Numero")
            Me.columnDataAccettazione = MyBase.Columns("DataAccettazione")
            Me.columnDataDimissione = MyBase.Columns("DataDimissione")
            Me.columnTrasferito = MyBase.Columns("Trasferito")
            Me.columnDiagnosi = MyBase.Columns("Diagnosi")
            Me.columnLock_IDUsers = MyBase.Columns("Lock_IDUsers")
            Me.columnLock_DateTime = MyBase.Columns("Lock_DateTime")
            Me.columnIDUsersCreate = MyBase.Columns("IDUsersCreate")
            Me.columnDataCreate = MyBase.Columns("DataCreate")
            Me.columnIDUsers = MyBase.Columns("IDUsers")
            Me.columnDataUM = MyBase.Columns("DataUM")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDPaziente = New Global.System.Data.DataColumn("IDPaziente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPaziente)
            Me.columnIDCartella = New Global.System.Data.DataColumn("IDCartella", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCartella)
            Me.columnIDPrimariato = New Global.System.Data.DataColumn("IDPrimariato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPrimariato)
            Me.columnIDRegime = New Global.System.Data.DataColumn("IDRegime", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRegime)
            Me.columnRicovero_Numero = New Global.System.Data.DataColumn("Ricovero_Numero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRicovero_Numero)
            Me.columnDataAccettazione = New Global.System.Data.DataColumn("DataAccettazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAccettazione)
            Me.columnDataDimissione = New Global.System.Data.DataColumn("DataDimissione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDimissione)
            Me.columnTrasferito = New Global.System.Data.DataColumn("Trasferito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrasferito)
            Me.columnDiagnosi = New Global.System.Data.DataColumn("Diagnosi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiagnosi)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnRicovero_Numero.MaxLength = 10
            Me.columnTrasferito.MaxLength = 536870910
            Me.columnDiagnosi.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPaziente_RicoveroRow() As Paziente_RicoveroRow
            Return CType(Me.NewRow,Paziente_RicoveroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Paziente_RicoveroRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Paziente_RicoveroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Paziente_RicoveroRowChangedEvent) Is Nothing) Then
                RaiseEvent Paziente_RicoveroRowChanged(Me, New Paziente_RicoveroRowChangeEvent(CType(e.Row,Paziente_RicoveroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Paziente_RicoveroRowChangingEvent) Is Nothing) Then
                RaiseEvent Paziente_RicoveroRowChanging(Me, New Paziente_RicoveroRowChangeEvent(CType(e.Row,Paziente_RicoveroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Paziente_RicoveroRowDeletedEvent) Is Nothing) Then
                RaiseEvent Paziente_RicoveroRowDeleted(Me, New Paziente_RicoveroRowChangeEvent(CType(e.Row,Paziente_RicoveroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Paziente_RicoveroRowDeletingEvent) Is Nothing) Then
                RaiseEvent Paziente_RicoveroRowDeleting(Me, New Paziente_RicoveroRowChangeEvent(CType(e.Row,Paziente_RicoveroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePaziente_RicoveroRow(ByVal row As Paziente_RicoveroRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsPaziente_Ricovero = New dsPaziente_Ricovero()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Paziente_RicoveroDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    Public Class Paziente_RicoveroRow
        Inherits Global.System.Data.DataRow
        
        Private tablePaziente_Ricovero As Paziente_RicoveroDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaziente_Ricovero = CType(Me.Table,Paziente_RicoveroDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tablePaziente_Ricovero.IDColumn),Integer)
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDPaziente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDPazienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPaziente' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDPazienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCartella() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDCartellaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCartella' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDCartellaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDPrimariato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDPrimariatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDPrimariato' nella tabella 'Paziente_Ricovero' è DBNull" &
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDPrimariatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDRegime() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDRegimeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDRegime' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDRegimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ricovero_Numero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.Ricovero_NumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ricovero_Numero' nella tabella 'Paziente_Ricovero' è DBN" &
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.Ricovero_NumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAccettazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.DataAccettazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAccettazione' nella tabella 'Paziente_Ricovero' è DB" &
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.DataAccettazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDimissione() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.DataDimissioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataDimissione' nella tabella 'Paziente_Ricovero' è DBN" &
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.DataDimissioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Trasferito() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.TrasferitoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Trasferito' nella tabella 'Paziente_Ricovero' è DBNull" &
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.TrasferitoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Diagnosi() As String
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.DiagnosiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Diagnosi' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.DiagnosiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lock_IDUsers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.Lock_IDUsersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lock_IDUsers' nella tabella 'Paziente_Ricovero' è DBNul" &
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.Lock_IDUsersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lock_DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.Lock_DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lock_DateTime' nella tabella 'Paziente_Ricovero' è DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.Lock_DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsersCreate() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDUsersCreateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUsersCreate' nella tabella 'Paziente_Ricovero' è DBNu" &
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDUsersCreateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataCreate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.DataCreateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreate' nella tabella 'Paziente_Ricovero' è DBNull." &
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.DataCreateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.IDUsersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDUsers' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.IDUsersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataUM() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePaziente_Ricovero.DataUMColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataUM' nella tabella 'Paziente_Ricovero' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePaziente_Ricovero.DataUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDPazienteNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDPazienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDPazienteNull()
            Me(Me.tablePaziente_Ricovero.IDPazienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCartellaNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDCartellaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCartellaNull()
            Me(Me.tablePaziente_Ricovero.IDCartellaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDPrimariatoNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDPrimariatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDPrimariatoNull()
            Me(Me.tablePaziente_Ricovero.IDPrimariatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDRegimeNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDRegimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDRegimeNull()
            Me(Me.tablePaziente_Ricovero.IDRegimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRicovero_NumeroNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.Ricovero_NumeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRicovero_NumeroNull()
            Me(Me.tablePaziente_Ricovero.Ricovero_NumeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAccettazioneNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.DataAccettazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAccettazioneNull()
            Me(Me.tablePaziente_Ricovero.DataAccettazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataDimissioneNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.DataDimissioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataDimissioneNull()
            Me(Me.tablePaziente_Ricovero.DataDimissioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTrasferitoNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.TrasferitoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTrasferitoNull()
            Me(Me.tablePaziente_Ricovero.TrasferitoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiagnosiNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.DiagnosiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiagnosiNull()
            Me(Me.tablePaziente_Ricovero.DiagnosiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLock_IDUsersNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.Lock_IDUsersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLock_IDUsersNull()
            Me(Me.tablePaziente_Ricovero.Lock_IDUsersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLock_DateTimeNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.Lock_DateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLock_DateTimeNull()
            Me(Me.tablePaziente_Ricovero.Lock_DateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsersCreateNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDUsersCreateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsersCreateNull()
            Me(Me.tablePaziente_Ricovero.IDUsersCreateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataCreateNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.DataCreateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataCreateNull()
            Me(Me.tablePaziente_Ricovero.DataCreateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsersNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.IDUsersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsersNull()
            Me(Me.tablePaziente_Ricovero.IDUsersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataUMNull() As Boolean
            Return Me.IsNull(Me.tablePaziente_Ricovero.DataUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataUMNull()
            Me(Me.tablePaziente_Ricovero.DataUMColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Paziente_RicoveroRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Paziente_RicoveroRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Paziente_RicoveroRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Paziente_RicoveroRow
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
