Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("bdsMateriali"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class bdsMateriali
    Inherits Global.System.Data.DataSet
    
    Private tabletbMateriali As tbMaterialiDataTable
    
    Private tabletcParetiMateriali As tcParetiMaterialiDataTable
    
    Private tabletcPorteMateriali As tcPorteMaterialiDataTable
    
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
            If (Not (ds.Tables("tbMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tbMaterialiDataTable(ds.Tables("tbMateriali")))
            End If
            If (Not (ds.Tables("tcParetiMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tcParetiMaterialiDataTable(ds.Tables("tcParetiMateriali")))
            End If
            If (Not (ds.Tables("tcPorteMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tcPorteMaterialiDataTable(ds.Tables("tcPorteMateriali")))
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
    Public ReadOnly Property tbMateriali() As tbMaterialiDataTable
        Get
            Return Me.tabletbMateriali
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tcParetiMateriali() As tcParetiMaterialiDataTable
        Get
            Return Me.tabletcParetiMateriali
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tcPorteMateriali() As tcPorteMaterialiDataTable
        Get
            Return Me.tabletcPorteMateriali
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
        Dim cln As bdsMateriali = CType(MyBase.Clone,bdsMateriali)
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
            If (Not (ds.Tables("tbMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tbMaterialiDataTable(ds.Tables("tbMateriali")))
            End If
            If (Not (ds.Tables("tcParetiMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tcParetiMaterialiDataTable(ds.Tables("tcParetiMateriali")))
            End If
            If (Not (ds.Tables("tcPorteMateriali")) Is Nothing) Then
                MyBase.Tables.Add(New tcPorteMaterialiDataTable(ds.Tables("tcPorteMateriali")))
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
        Me.tabletbMateriali = CType(MyBase.Tables("tbMateriali"),tbMaterialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbMateriali) Is Nothing) Then
                Me.tabletbMateriali.InitVars
            End If
        End If
        Me.tabletcParetiMateriali = CType(MyBase.Tables("tcParetiMateriali"),tcParetiMaterialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletcParetiMateriali) Is Nothing) Then
                Me.tabletcParetiMateriali.InitVars
            End If
        End If
        Me.tabletcPorteMateriali = CType(MyBase.Tables("tcPorteMateriali"),tcPorteMaterialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletcPorteMateriali) Is Nothing) Then
                Me.tabletcPorteMateriali.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "bdsMateriali"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/bdsMateriali.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbMateriali = New tbMaterialiDataTable()
        MyBase.Tables.Add(Me.tabletbMateriali)
        Me.tabletcParetiMateriali = New tcParetiMaterialiDataTable()
        MyBase.Tables.Add(Me.tabletcParetiMateriali)
        Me.tabletcPorteMateriali = New tcPorteMaterialiDataTable()
        MyBase.Tables.Add(Me.tabletcPorteMateriali)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbMateriali() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetcParetiMateriali() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetcPorteMateriali() As Boolean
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
        Dim ds As bdsMateriali = New bdsMateriali()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tbMaterialiRowChangeEventHandler(ByVal sender As Object, ByVal e As tbMaterialiRowChangeEvent)
    
    Public Delegate Sub tcParetiMaterialiRowChangeEventHandler(ByVal sender As Object, ByVal e As tcParetiMaterialiRowChangeEvent)
    
    Public Delegate Sub tcPorteMaterialiRowChangeEventHandler(ByVal sender As Object, ByVal e As tcPorteMaterialiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbMaterialiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNOME As Global.System.Data.DataColumn
        
        Private columnDESCR As Global.System.Data.DataColumn
        
        Private columnCODICE_UNI As Global.System.Data.DataColumn
        
        Private columnCATEGORIA As Global.System.Data.DataColumn
        
        Private columnSTATO_AGGREGAZIONE As Global.System.Data.DataColumn
        
        Private columnLAMBDA As Global.System.Data.DataColumn
        
        Private columnDENSITA As Global.System.Data.DataColumn
        
        Private columnCALORE_SPECIFICO As Global.System.Data.DataColumn
        
        Private columnPERMEABILITA As Global.System.Data.DataColumn
        
        Private columnMAGGIOR As Global.System.Data.DataColumn
        
        Private columnPVA As Global.System.Data.DataColumn
        
        Private columnPVU As Global.System.Data.DataColumn
        
        Private columnDESCRIZIONE_AGG As Global.System.Data.DataColumn
        
        Private columnSALVATAGGIO As Global.System.Data.DataColumn
        
        Private columnRESISTENZA_NC As Global.System.Data.DataColumn
        
        Private columnSPESSORE_NC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbMateriali"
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
        Public ReadOnly Property NOMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DESCRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODICE_UNIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODICE_UNI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CATEGORIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCATEGORIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STATO_AGGREGAZIONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTATO_AGGREGAZIONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAMBDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAMBDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DENSITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDENSITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CALORE_SPECIFICOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALORE_SPECIFICO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PERMEABILITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPERMEABILITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MAGGIORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAGGIOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PVUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPVU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DESCRIZIONE_AGGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIZIONE_AGG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SALVATAGGIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVATAGGIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RESISTENZA_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESISTENZA_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSORE_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE_NC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbMaterialiRow
            Get
                Return CType(Me.Rows(index),tbMaterialiRow)
            End Get
        End Property
        
        Public Event tbMaterialiRowChanging As tbMaterialiRowChangeEventHandler
        
        Public Event tbMaterialiRowChanged As tbMaterialiRowChangeEventHandler
        
        Public Event tbMaterialiRowDeleting As tbMaterialiRowChangeEventHandler
        
        Public Event tbMaterialiRowDeleted As tbMaterialiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbMaterialiRow(ByVal row As tbMaterialiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbMaterialiRow( _
                    ByVal NOME As String,  _
                    ByVal DESCR As String,  _
                    ByVal CODICE_UNI As String,  _
                    ByVal CATEGORIA As String,  _
                    ByVal STATO_AGGREGAZIONE As Byte,  _
                    ByVal LAMBDA As Double,  _
                    ByVal DENSITA As Double,  _
                    ByVal CALORE_SPECIFICO As Double,  _
                    ByVal PERMEABILITA As Double,  _
                    ByVal MAGGIOR As Double,  _
                    ByVal PVA As Double,  _
                    ByVal PVU As Double,  _
                    ByVal DESCRIZIONE_AGG As String,  _
                    ByVal SALVATAGGIO As Byte,  _
                    ByVal RESISTENZA_NC As Double,  _
                    ByVal SPESSORE_NC As Double) As tbMaterialiRow
            Dim rowtbMaterialiRow As tbMaterialiRow = CType(Me.NewRow,tbMaterialiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, NOME, DESCR, CODICE_UNI, CATEGORIA, STATO_AGGREGAZIONE, LAMBDA, DENSITA, CALORE_SPECIFICO, PERMEABILITA, MAGGIOR, PVA, PVU, DESCRIZIONE_AGG, SALVATAGGIO, RESISTENZA_NC, SPESSORE_NC}
            rowtbMaterialiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbMaterialiRow)
            Return rowtbMaterialiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As tbMaterialiRow
            Return CType(Me.Rows.Find(New Object() {ID}),tbMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbMaterialiDataTable = CType(MyBase.Clone,tbMaterialiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbMaterialiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNOME = MyBase.Columns("NOME")
            Me.columnDESCR = MyBase.Columns("DESCR")
            Me.columnCODICE_UNI = MyBase.Columns("CODICE_UNI")
            Me.columnCATEGORIA = MyBase.Columns("CATEGORIA")
            Me.columnSTATO_AGGREGAZIONE = MyBase.Columns("STATO_AGGREGAZIONE")
            Me.columnLAMBDA = MyBase.Columns("LAMBDA")
            Me.columnDENSITA = MyBase.Columns("DENSITA")
            Me.columnCALORE_SPECIFICO = MyBase.Columns("CALORE_SPECIFICO")
            Me.columnPERMEABILITA = MyBase.Columns("PERMEABILITA")
            Me.columnMAGGIOR = MyBase.Columns("MAGGIOR")
            Me.columnPVA = MyBase.Columns("PVA")
            Me.columnPVU = MyBase.Columns("PVU")
            Me.columnDESCRIZIONE_AGG = MyBase.Columns("DESCRIZIONE_AGG")
            Me.columnSALVATAGGIO = MyBase.Columns("SALVATAGGIO")
            Me.columnRESISTENZA_NC = MyBase.Columns("RESISTENZA_NC")
            Me.columnSPESSORE_NC = MyBase.Columns("SPESSORE_NC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNOME = New Global.System.Data.DataColumn("NOME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME)
            Me.columnDESCR = New Global.System.Data.DataColumn("DESCR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCR)
            Me.columnCODICE_UNI = New Global.System.Data.DataColumn("CODICE_UNI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODICE_UNI)
            Me.columnCATEGORIA = New Global.System.Data.DataColumn("CATEGORIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCATEGORIA)
            Me.columnSTATO_AGGREGAZIONE = New Global.System.Data.DataColumn("STATO_AGGREGAZIONE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTATO_AGGREGAZIONE)
            Me.columnLAMBDA = New Global.System.Data.DataColumn("LAMBDA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAMBDA)
            Me.columnDENSITA = New Global.System.Data.DataColumn("DENSITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDENSITA)
            Me.columnCALORE_SPECIFICO = New Global.System.Data.DataColumn("CALORE_SPECIFICO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALORE_SPECIFICO)
            Me.columnPERMEABILITA = New Global.System.Data.DataColumn("PERMEABILITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMEABILITA)
            Me.columnMAGGIOR = New Global.System.Data.DataColumn("MAGGIOR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAGGIOR)
            Me.columnPVA = New Global.System.Data.DataColumn("PVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPVA)
            Me.columnPVU = New Global.System.Data.DataColumn("PVU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPVU)
            Me.columnDESCRIZIONE_AGG = New Global.System.Data.DataColumn("DESCRIZIONE_AGG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIZIONE_AGG)
            Me.columnSALVATAGGIO = New Global.System.Data.DataColumn("SALVATAGGIO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALVATAGGIO)
            Me.columnRESISTENZA_NC = New Global.System.Data.DataColumn("RESISTENZA_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA_NC)
            Me.columnSPESSORE_NC = New Global.System.Data.DataColumn("SPESSORE_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE_NC)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnNOME.MaxLength = 50
            Me.columnDESCR.MaxLength = 50
            Me.columnCODICE_UNI.MaxLength = 50
            Me.columnCATEGORIA.MaxLength = 50
            Me.columnDESCRIZIONE_AGG.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbMaterialiRow() As tbMaterialiRow
            Return CType(Me.NewRow,tbMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbMaterialiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbMaterialiRowChangedEvent) Is Nothing) Then
                RaiseEvent tbMaterialiRowChanged(Me, New tbMaterialiRowChangeEvent(CType(e.Row,tbMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbMaterialiRowChangingEvent) Is Nothing) Then
                RaiseEvent tbMaterialiRowChanging(Me, New tbMaterialiRowChangeEvent(CType(e.Row,tbMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbMaterialiRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbMaterialiRowDeleted(Me, New tbMaterialiRowChangeEvent(CType(e.Row,tbMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbMaterialiRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbMaterialiRowDeleting(Me, New tbMaterialiRowChangeEvent(CType(e.Row,tbMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbMaterialiRow(ByVal row As tbMaterialiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As bdsMateriali = New bdsMateriali()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "tbMaterialiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tcParetiMaterialiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnID_MATERIALI As Global.System.Data.DataColumn
        
        Private columnPOSIZIONE As Global.System.Data.DataColumn
        
        Private columnNOME As Global.System.Data.DataColumn
        
        Private columnCODICE_UNI As Global.System.Data.DataColumn
        
        Private columnDESCR As Global.System.Data.DataColumn
        
        Private columnLAMBDA As Global.System.Data.DataColumn
        
        Private columnTRASMITTANZA As Global.System.Data.DataColumn
        
        Private columnRESISTENZA As Global.System.Data.DataColumn
        
        Private columnSPESSORE As Global.System.Data.DataColumn
        
        Private columnDENSITA As Global.System.Data.DataColumn
        
        Private columnCALORE_SPECIFICO As Global.System.Data.DataColumn
        
        Private columnPERMEABILITA As Global.System.Data.DataColumn
        
        Private columnSALVATAGGIO As Global.System.Data.DataColumn
        
        Private columnID_COMPONENTI As Global.System.Data.DataColumn
        
        Private columnSTATO_AGGREGAZIONE As Global.System.Data.DataColumn
        
        Private columnRESISTENZA_NC As Global.System.Data.DataColumn
        
        Private columnSPESSORE_NC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tcParetiMateriali"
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
        Public ReadOnly Property ID_MATERIALIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MATERIALI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POSIZIONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSIZIONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODICE_UNIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODICE_UNI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DESCRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAMBDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAMBDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRASMITTANZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRASMITTANZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RESISTENZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESISTENZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DENSITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDENSITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CALORE_SPECIFICOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALORE_SPECIFICO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PERMEABILITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPERMEABILITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SALVATAGGIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVATAGGIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_COMPONENTIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_COMPONENTI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STATO_AGGREGAZIONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTATO_AGGREGAZIONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RESISTENZA_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESISTENZA_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSORE_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE_NC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tcParetiMaterialiRow
            Get
                Return CType(Me.Rows(index),tcParetiMaterialiRow)
            End Get
        End Property
        
        Public Event tcParetiMaterialiRowChanging As tcParetiMaterialiRowChangeEventHandler
        
        Public Event tcParetiMaterialiRowChanged As tcParetiMaterialiRowChangeEventHandler
        
        Public Event tcParetiMaterialiRowDeleting As tcParetiMaterialiRowChangeEventHandler
        
        Public Event tcParetiMaterialiRowDeleted As tcParetiMaterialiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtcParetiMaterialiRow(ByVal row As tcParetiMaterialiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtcParetiMaterialiRow( _
                    ByVal ID_MATERIALI As Integer,  _
                    ByVal POSIZIONE As Integer,  _
                    ByVal NOME As String,  _
                    ByVal CODICE_UNI As String,  _
                    ByVal DESCR As String,  _
                    ByVal LAMBDA As Double,  _
                    ByVal TRASMITTANZA As Double,  _
                    ByVal RESISTENZA As Double,  _
                    ByVal SPESSORE As Double,  _
                    ByVal DENSITA As Double,  _
                    ByVal CALORE_SPECIFICO As Double,  _
                    ByVal PERMEABILITA As Double,  _
                    ByVal SALVATAGGIO As Byte,  _
                    ByVal ID_COMPONENTI As Integer,  _
                    ByVal STATO_AGGREGAZIONE As Byte,  _
                    ByVal RESISTENZA_NC As Double,  _
                    ByVal SPESSORE_NC As Double) As tcParetiMaterialiRow
            Dim rowtcParetiMaterialiRow As tcParetiMaterialiRow = CType(Me.NewRow,tcParetiMaterialiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ID_MATERIALI, POSIZIONE, NOME, CODICE_UNI, DESCR, LAMBDA, TRASMITTANZA, RESISTENZA, SPESSORE, DENSITA, CALORE_SPECIFICO, PERMEABILITA, SALVATAGGIO, ID_COMPONENTI, STATO_AGGREGAZIONE, RESISTENZA_NC, SPESSORE_NC}
            rowtcParetiMaterialiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtcParetiMaterialiRow)
            Return rowtcParetiMaterialiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As tcParetiMaterialiRow
            Return CType(Me.Rows.Find(New Object() {ID}),tcParetiMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tcParetiMaterialiDataTable = CType(MyBase.Clone,tcParetiMaterialiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tcParetiMaterialiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnID_MATERIALI = MyBase.Columns("ID_MATERIALI")
            Me.columnPOSIZIONE = MyBase.Columns("POSIZIONE")
            Me.columnNOME = MyBase.Columns("NOME")
            Me.columnCODICE_UNI = MyBase.Columns("CODICE_UNI")
            Me.columnDESCR = MyBase.Columns("DESCR")
            Me.columnLAMBDA = MyBase.Columns("LAMBDA")
            Me.columnTRASMITTANZA = MyBase.Columns("TRASMITTANZA")
            Me.columnRESISTENZA = MyBase.Columns("RESISTENZA")
            Me.columnSPESSORE = MyBase.Columns("SPESSORE")
            Me.columnDENSITA = MyBase.Columns("DENSITA")
            Me.columnCALORE_SPECIFICO = MyBase.Columns("CALORE_SPECIFICO")
            Me.columnPERMEABILITA = MyBase.Columns("PERMEABILITA")
            Me.columnSALVATAGGIO = MyBase.Columns("SALVATAGGIO")
            Me.columnID_COMPONENTI = MyBase.Columns("ID_COMPONENTI")
            Me.columnSTATO_AGGREGAZIONE = MyBase.Columns("STATO_AGGREGAZIONE")
            Me.columnRESISTENZA_NC = MyBase.Columns("RESISTENZA_NC")
            Me.columnSPESSORE_NC = MyBase.Columns("SPESSORE_NC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnID_MATERIALI = New Global.System.Data.DataColumn("ID_MATERIALI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MATERIALI)
            Me.columnPOSIZIONE = New Global.System.Data.DataColumn("POSIZIONE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSIZIONE)
            Me.columnNOME = New Global.System.Data.DataColumn("NOME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME)
            Me.columnCODICE_UNI = New Global.System.Data.DataColumn("CODICE_UNI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODICE_UNI)
            Me.columnDESCR = New Global.System.Data.DataColumn("DESCR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCR)
            Me.columnLAMBDA = New Global.System.Data.DataColumn("LAMBDA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAMBDA)
            Me.columnTRASMITTANZA = New Global.System.Data.DataColumn("TRASMITTANZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASMITTANZA)
            Me.columnRESISTENZA = New Global.System.Data.DataColumn("RESISTENZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA)
            Me.columnSPESSORE = New Global.System.Data.DataColumn("SPESSORE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE)
            Me.columnDENSITA = New Global.System.Data.DataColumn("DENSITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDENSITA)
            Me.columnCALORE_SPECIFICO = New Global.System.Data.DataColumn("CALORE_SPECIFICO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALORE_SPECIFICO)
            Me.columnPERMEABILITA = New Global.System.Data.DataColumn("PERMEABILITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMEABILITA)
            Me.columnSALVATAGGIO = New Global.System.Data.DataColumn("SALVATAGGIO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALVATAGGIO)
            Me.columnID_COMPONENTI = New Global.System.Data.DataColumn("ID_COMPONENTI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_COMPONENTI)
            Me.columnSTATO_AGGREGAZIONE = New Global.System.Data.DataColumn("STATO_AGGREGAZIONE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTATO_AGGREGAZIONE)
            Me.columnRESISTENZA_NC = New Global.System.Data.DataColumn("RESISTENZA_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA_NC)
            Me.columnSPESSORE_NC = New Global.System.Data.DataColumn("SPESSORE_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE_NC)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnNOME.MaxLength = 50
            Me.columnCODICE_UNI.MaxLength = 50
            Me.columnDESCR.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtcParetiMaterialiRow() As tcParetiMaterialiRow
            Return CType(Me.NewRow,tcParetiMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tcParetiMaterialiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tcParetiMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tcParetiMaterialiRowChangedEvent) Is Nothing) Then
                RaiseEvent tcParetiMaterialiRowChanged(Me, New tcParetiMaterialiRowChangeEvent(CType(e.Row,tcParetiMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tcParetiMaterialiRowChangingEvent) Is Nothing) Then
                RaiseEvent tcParetiMaterialiRowChanging(Me, New tcParetiMaterialiRowChangeEvent(CType(e.Row,tcParetiMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tcParetiMaterialiRowDeletedEvent) Is Nothing) Then
                RaiseEvent tcParetiMaterialiRowDeleted(Me, New tcParetiMaterialiRowChangeEvent(CType(e.Row,tcParetiMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tcParetiMaterialiRowDeletingEvent) Is Nothing) Then
                RaiseEvent tcParetiMaterialiRowDeleting(Me, New tcParetiMaterialiRowChangeEvent(CType(e.Row,tcParetiMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetcParetiMaterialiRow(ByVal row As tcParetiMaterialiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As bdsMateriali = New bdsMateriali()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "tcParetiMaterialiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tcPorteMaterialiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnID_MATERIALI As Global.System.Data.DataColumn
        
        Private columnPOSIZIONE As Global.System.Data.DataColumn
        
        Private columnNOME As Global.System.Data.DataColumn
        
        Private columnCODICE_UNI As Global.System.Data.DataColumn
        
        Private columnLAMBDA As Global.System.Data.DataColumn
        
        Private columnTRASMITTANZA As Global.System.Data.DataColumn
        
        Private columnRESISTENZA As Global.System.Data.DataColumn
        
        Private columnSPESSORE As Global.System.Data.DataColumn
        
        Private columnDENSITA As Global.System.Data.DataColumn
        
        Private columnCALORE_SPECIFICO As Global.System.Data.DataColumn
        
        Private columnPERMEABILITA As Global.System.Data.DataColumn
        
        Private columnSALVATAGGIO As Global.System.Data.DataColumn
        
        Private columnDESCR As Global.System.Data.DataColumn
        
        Private columnID_COMPONENTI As Global.System.Data.DataColumn
        
        Private columnSTATO_AGGREGAZIONE As Global.System.Data.DataColumn
        
        Private columnRESISTENZA_NC As Global.System.Data.DataColumn
        
        Private columnSPESSORE_NC As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tcPorteMateriali"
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
        Public ReadOnly Property ID_MATERIALIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_MATERIALI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POSIZIONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOSIZIONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NOMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CODICE_UNIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODICE_UNI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAMBDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAMBDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRASMITTANZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRASMITTANZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RESISTENZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESISTENZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DENSITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDENSITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CALORE_SPECIFICOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALORE_SPECIFICO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PERMEABILITAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPERMEABILITA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SALVATAGGIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVATAGGIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DESCRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_COMPONENTIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_COMPONENTI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property STATO_AGGREGAZIONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTATO_AGGREGAZIONE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RESISTENZA_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESISTENZA_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSORE_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE_NC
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tcPorteMaterialiRow
            Get
                Return CType(Me.Rows(index),tcPorteMaterialiRow)
            End Get
        End Property
        
        Public Event tcPorteMaterialiRowChanging As tcPorteMaterialiRowChangeEventHandler
        
        Public Event tcPorteMaterialiRowChanged As tcPorteMaterialiRowChangeEventHandler
        
        Public Event tcPorteMaterialiRowDeleting As tcPorteMaterialiRowChangeEventHandler
        
        Public Event tcPorteMaterialiRowDeleted As tcPorteMaterialiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtcPorteMaterialiRow(ByVal row As tcPorteMaterialiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtcPorteMaterialiRow( _
                    ByVal ID_MATERIALI As Integer,  _
                    ByVal POSIZIONE As Integer,  _
                    ByVal NOME As String,  _
                    ByVal CODICE_UNI As String,  _
                    ByVal LAMBDA As Double,  _
                    ByVal TRASMITTANZA As Double,  _
                    ByVal RESISTENZA As Double,  _
                    ByVal SPESSORE As Double,  _
                    ByVal DENSITA As Double,  _
                    ByVal CALORE_SPECIFICO As Double,  _
                    ByVal PERMEABILITA As Double,  _
                    ByVal SALVATAGGIO As Byte,  _
                    ByVal DESCR As String,  _
                    ByVal ID_COMPONENTI As Integer,  _
                    ByVal STATO_AGGREGAZIONE As Byte,  _
                    ByVal RESISTENZA_NC As Double,  _
                    ByVal SPESSORE_NC As Double) As tcPorteMaterialiRow
            Dim rowtcPorteMaterialiRow As tcPorteMaterialiRow = CType(Me.NewRow,tcPorteMaterialiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ID_MATERIALI, POSIZIONE, NOME, CODICE_UNI, LAMBDA, TRASMITTANZA, RESISTENZA, SPESSORE, DENSITA, CALORE_SPECIFICO, PERMEABILITA, SALVATAGGIO, DESCR, ID_COMPONENTI, STATO_AGGREGAZIONE, RESISTENZA_NC, SPESSORE_NC}
            rowtcPorteMaterialiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtcPorteMaterialiRow)
            Return rowtcPorteMaterialiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As tcPorteMaterialiRow
            Return CType(Me.Rows.Find(New Object() {ID}),tcPorteMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tcPorteMaterialiDataTable = CType(MyBase.Clone,tcPorteMaterialiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tcPorteMaterialiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnID_MATERIALI = MyBase.Columns("ID_MATERIALI")
            Me.columnPOSIZIONE = MyBase.Columns("POSIZIONE")
            Me.columnNOME = MyBase.Columns("NOME")
            Me.columnCODICE_UNI = MyBase.Columns("CODICE_UNI")
            Me.columnLAMBDA = MyBase.Columns("LAMBDA")
            Me.columnTRASMITTANZA = MyBase.Columns("TRASMITTANZA")
            Me.columnRESISTENZA = MyBase.Columns("RESISTENZA")
            Me.columnSPESSORE = MyBase.Columns("SPESSORE")
            Me.columnDENSITA = MyBase.Columns("DENSITA")
            Me.columnCALORE_SPECIFICO = MyBase.Columns("CALORE_SPECIFICO")
            Me.columnPERMEABILITA = MyBase.Columns("PERMEABILITA")
            Me.columnSALVATAGGIO = MyBase.Columns("SALVATAGGIO")
            Me.columnDESCR = MyBase.Columns("DESCR")
            Me.columnID_COMPONENTI = MyBase.Columns("ID_COMPONENTI")
            Me.columnSTATO_AGGREGAZIONE = MyBase.Columns("STATO_AGGREGAZIONE")
            Me.columnRESISTENZA_NC = MyBase.Columns("RESISTENZA_NC")
            Me.columnSPESSORE_NC = MyBase.Columns("SPESSORE_NC")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnID_MATERIALI = New Global.System.Data.DataColumn("ID_MATERIALI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_MATERIALI)
            Me.columnPOSIZIONE = New Global.System.Data.DataColumn("POSIZIONE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOSIZIONE)
            Me.columnNOME = New Global.System.Data.DataColumn("NOME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME)
            Me.columnCODICE_UNI = New Global.System.Data.DataColumn("CODICE_UNI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODICE_UNI)
            Me.columnLAMBDA = New Global.System.Data.DataColumn("LAMBDA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAMBDA)
            Me.columnTRASMITTANZA = New Global.System.Data.DataColumn("TRASMITTANZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASMITTANZA)
            Me.columnRESISTENZA = New Global.System.Data.DataColumn("RESISTENZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA)
            Me.columnSPESSORE = New Global.System.Data.DataColumn("SPESSORE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE)
            Me.columnDENSITA = New Global.System.Data.DataColumn("DENSITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDENSITA)
            Me.columnCALORE_SPECIFICO = New Global.System.Data.DataColumn("CALORE_SPECIFICO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALORE_SPECIFICO)
            Me.columnPERMEABILITA = New Global.System.Data.DataColumn("PERMEABILITA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERMEABILITA)
            Me.columnSALVATAGGIO = New Global.System.Data.DataColumn("SALVATAGGIO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALVATAGGIO)
            Me.columnDESCR = New Global.System.Data.DataColumn("DESCR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCR)
            Me.columnID_COMPONENTI = New Global.System.Data.DataColumn("ID_COMPONENTI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_COMPONENTI)
            Me.columnSTATO_AGGREGAZIONE = New Global.System.Data.DataColumn("STATO_AGGREGAZIONE", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTATO_AGGREGAZIONE)
            Me.columnRESISTENZA_NC = New Global.System.Data.DataColumn("RESISTENZA_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA_NC)
            Me.columnSPESSORE_NC = New Global.System.Data.DataColumn("SPESSORE_NC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE_NC)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnNOME.MaxLength = 50
            Me.columnCODICE_UNI.MaxLength = 50
            Me.columnDESCR.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtcPorteMaterialiRow() As tcPorteMaterialiRow
            Return CType(Me.NewRow,tcPorteMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tcPorteMaterialiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tcPorteMaterialiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tcPorteMaterialiRowChangedEvent) Is Nothing) Then
                RaiseEvent tcPorteMaterialiRowChanged(Me, New tcPorteMaterialiRowChangeEvent(CType(e.Row,tcPorteMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tcPorteMaterialiRowChangingEvent) Is Nothing) Then
                RaiseEvent tcPorteMaterialiRowChanging(Me, New tcPorteMaterialiRowChangeEvent(CType(e.Row,tcPorteMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tcPorteMaterialiRowDeletedEvent) Is Nothing) Then
                RaiseEvent tcPorteMaterialiRowDeleted(Me, New tcPorteMaterialiRowChangeEvent(CType(e.Row,tcPorteMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tcPorteMaterialiRowDeletingEvent) Is Nothing) Then
                RaiseEvent tcPorteMaterialiRowDeleting(Me, New tcPorteMaterialiRowChangeEvent(CType(e.Row,tcPorteMaterialiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetcPorteMaterialiRow(ByVal row As tcPorteMaterialiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As bdsMateriali = New bdsMateriali()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "tcPorteMaterialiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tbMaterialiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbMateriali As tbMaterialiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbMateriali = CType(Me.Table,tbMaterialiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tabletbMateriali.IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbMateriali.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.NOMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NOME' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.NOMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.DESCRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCR' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.DESCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODICE_UNI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.CODICE_UNIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CODICE_UNI' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.CODICE_UNIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CATEGORIA() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.CATEGORIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CATEGORIA' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.CATEGORIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STATO_AGGREGAZIONE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.STATO_AGGREGAZIONEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STATO_AGGREGAZIONE' nella tabella 'tbMateriali' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.STATO_AGGREGAZIONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAMBDA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.LAMBDAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAMBDA' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.LAMBDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DENSITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.DENSITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DENSITA' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.DENSITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CALORE_SPECIFICO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.CALORE_SPECIFICOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CALORE_SPECIFICO' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.CALORE_SPECIFICOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PERMEABILITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.PERMEABILITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PERMEABILITA' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.PERMEABILITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAGGIOR() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.MAGGIORColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MAGGIOR' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.MAGGIORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.PVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PVA' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.PVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PVU() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.PVUColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PVU' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.PVUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCRIZIONE_AGG() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.DESCRIZIONE_AGGColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCRIZIONE_AGG' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.DESCRIZIONE_AGGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SALVATAGGIO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.SALVATAGGIOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SALVATAGGIO' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.SALVATAGGIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.RESISTENZA_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA_NC' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.RESISTENZA_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbMateriali.SPESSORE_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE_NC' nella tabella 'tbMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbMateriali.SPESSORE_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOMENull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.NOMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOMENull()
            Me(Me.tabletbMateriali.NOMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.DESCRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRNull()
            Me(Me.tabletbMateriali.DESCRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODICE_UNINull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.CODICE_UNIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODICE_UNINull()
            Me(Me.tabletbMateriali.CODICE_UNIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCATEGORIANull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.CATEGORIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCATEGORIANull()
            Me(Me.tabletbMateriali.CATEGORIAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTATO_AGGREGAZIONENull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.STATO_AGGREGAZIONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTATO_AGGREGAZIONENull()
            Me(Me.tabletbMateriali.STATO_AGGREGAZIONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAMBDANull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.LAMBDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAMBDANull()
            Me(Me.tabletbMateriali.LAMBDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDENSITANull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.DENSITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDENSITANull()
            Me(Me.tabletbMateriali.DENSITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCALORE_SPECIFICONull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.CALORE_SPECIFICOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCALORE_SPECIFICONull()
            Me(Me.tabletbMateriali.CALORE_SPECIFICOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPERMEABILITANull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.PERMEABILITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPERMEABILITANull()
            Me(Me.tabletbMateriali.PERMEABILITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAGGIORNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.MAGGIORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAGGIORNull()
            Me(Me.tabletbMateriali.MAGGIORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPVANull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.PVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPVANull()
            Me(Me.tabletbMateriali.PVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPVUNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.PVUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPVUNull()
            Me(Me.tabletbMateriali.PVUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRIZIONE_AGGNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.DESCRIZIONE_AGGColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRIZIONE_AGGNull()
            Me(Me.tabletbMateriali.DESCRIZIONE_AGGColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSALVATAGGIONull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.SALVATAGGIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSALVATAGGIONull()
            Me(Me.tabletbMateriali.SALVATAGGIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZA_NCNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.RESISTENZA_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZA_NCNull()
            Me(Me.tabletbMateriali.RESISTENZA_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORE_NCNull() As Boolean
            Return Me.IsNull(Me.tabletbMateriali.SPESSORE_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORE_NCNull()
            Me(Me.tabletbMateriali.SPESSORE_NCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tcParetiMaterialiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletcParetiMateriali As tcParetiMaterialiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletcParetiMateriali = CType(Me.Table,tcParetiMaterialiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tabletcParetiMateriali.IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletcParetiMateriali.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MATERIALI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.ID_MATERIALIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MATERIALI' nella tabella 'tcParetiMateriali' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.ID_MATERIALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POSIZIONE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.POSIZIONEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'POSIZIONE' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.POSIZIONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.NOMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NOME' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.NOMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODICE_UNI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.CODICE_UNIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CODICE_UNI' nella tabella 'tcParetiMateriali' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.CODICE_UNIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.DESCRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCR' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.DESCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAMBDA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.LAMBDAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAMBDA' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.LAMBDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASMITTANZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.TRASMITTANZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASMITTANZA' nella tabella 'tcParetiMateriali' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.TRASMITTANZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.RESISTENZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.RESISTENZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.SPESSOREColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.SPESSOREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DENSITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.DENSITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DENSITA' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.DENSITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CALORE_SPECIFICO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.CALORE_SPECIFICOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CALORE_SPECIFICO' nella tabella 'tcParetiMateriali' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.CALORE_SPECIFICOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PERMEABILITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.PERMEABILITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PERMEABILITA' nella tabella 'tcParetiMateriali' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.PERMEABILITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SALVATAGGIO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.SALVATAGGIOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SALVATAGGIO' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.SALVATAGGIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_COMPONENTI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.ID_COMPONENTIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_COMPONENTI' nella tabella 'tcParetiMateriali' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.ID_COMPONENTIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STATO_AGGREGAZIONE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.STATO_AGGREGAZIONEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STATO_AGGREGAZIONE' nella tabella 'tcParetiMateriali' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.STATO_AGGREGAZIONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.RESISTENZA_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA_NC' nella tabella 'tcParetiMateriali' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.RESISTENZA_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcParetiMateriali.SPESSORE_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE_NC' nella tabella 'tcParetiMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcParetiMateriali.SPESSORE_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MATERIALINull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.ID_MATERIALIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MATERIALINull()
            Me(Me.tabletcParetiMateriali.ID_MATERIALIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPOSIZIONENull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.POSIZIONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPOSIZIONENull()
            Me(Me.tabletcParetiMateriali.POSIZIONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOMENull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.NOMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOMENull()
            Me(Me.tabletcParetiMateriali.NOMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODICE_UNINull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.CODICE_UNIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODICE_UNINull()
            Me(Me.tabletcParetiMateriali.CODICE_UNIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRNull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.DESCRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRNull()
            Me(Me.tabletcParetiMateriali.DESCRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAMBDANull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.LAMBDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAMBDANull()
            Me(Me.tabletcParetiMateriali.LAMBDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASMITTANZANull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.TRASMITTANZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASMITTANZANull()
            Me(Me.tabletcParetiMateriali.TRASMITTANZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZANull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.RESISTENZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZANull()
            Me(Me.tabletcParetiMateriali.RESISTENZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORENull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.SPESSOREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORENull()
            Me(Me.tabletcParetiMateriali.SPESSOREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDENSITANull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.DENSITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDENSITANull()
            Me(Me.tabletcParetiMateriali.DENSITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCALORE_SPECIFICONull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.CALORE_SPECIFICOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCALORE_SPECIFICONull()
            Me(Me.tabletcParetiMateriali.CALORE_SPECIFICOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPERMEABILITANull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.PERMEABILITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPERMEABILITANull()
            Me(Me.tabletcParetiMateriali.PERMEABILITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSALVATAGGIONull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.SALVATAGGIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSALVATAGGIONull()
            Me(Me.tabletcParetiMateriali.SALVATAGGIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_COMPONENTINull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.ID_COMPONENTIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_COMPONENTINull()
            Me(Me.tabletcParetiMateriali.ID_COMPONENTIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTATO_AGGREGAZIONENull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.STATO_AGGREGAZIONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTATO_AGGREGAZIONENull()
            Me(Me.tabletcParetiMateriali.STATO_AGGREGAZIONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZA_NCNull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.RESISTENZA_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZA_NCNull()
            Me(Me.tabletcParetiMateriali.RESISTENZA_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORE_NCNull() As Boolean
            Return Me.IsNull(Me.tabletcParetiMateriali.SPESSORE_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORE_NCNull()
            Me(Me.tabletcParetiMateriali.SPESSORE_NCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tcPorteMaterialiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletcPorteMateriali As tcPorteMaterialiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletcPorteMateriali = CType(Me.Table,tcPorteMaterialiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tabletcPorteMateriali.IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletcPorteMateriali.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_MATERIALI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.ID_MATERIALIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_MATERIALI' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.ID_MATERIALIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POSIZIONE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.POSIZIONEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'POSIZIONE' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.POSIZIONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.NOMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NOME' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.NOMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODICE_UNI() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.CODICE_UNIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CODICE_UNI' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.CODICE_UNIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAMBDA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.LAMBDAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAMBDA' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.LAMBDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASMITTANZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.TRASMITTANZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASMITTANZA' nella tabella 'tcPorteMateriali' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.TRASMITTANZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.RESISTENZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.RESISTENZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.SPESSOREColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.SPESSOREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DENSITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.DENSITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DENSITA' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.DENSITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CALORE_SPECIFICO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.CALORE_SPECIFICOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CALORE_SPECIFICO' nella tabella 'tcPorteMateriali' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.CALORE_SPECIFICOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PERMEABILITA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.PERMEABILITAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PERMEABILITA' nella tabella 'tcPorteMateriali' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.PERMEABILITAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SALVATAGGIO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.SALVATAGGIOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SALVATAGGIO' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.SALVATAGGIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DESCR() As String
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.DESCRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DESCR' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.DESCRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_COMPONENTI() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.ID_COMPONENTIColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID_COMPONENTI' nella tabella 'tcPorteMateriali' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.ID_COMPONENTIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property STATO_AGGREGAZIONE() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.STATO_AGGREGAZIONEColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'STATO_AGGREGAZIONE' nella tabella 'tcPorteMateriali' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.STATO_AGGREGAZIONEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.RESISTENZA_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA_NC' nella tabella 'tcPorteMateriali' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.RESISTENZA_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE_NC() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletcPorteMateriali.SPESSORE_NCColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE_NC' nella tabella 'tcPorteMateriali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletcPorteMateriali.SPESSORE_NCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_MATERIALINull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.ID_MATERIALIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_MATERIALINull()
            Me(Me.tabletcPorteMateriali.ID_MATERIALIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPOSIZIONENull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.POSIZIONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPOSIZIONENull()
            Me(Me.tabletcPorteMateriali.POSIZIONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOMENull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.NOMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOMENull()
            Me(Me.tabletcPorteMateriali.NOMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODICE_UNINull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.CODICE_UNIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODICE_UNINull()
            Me(Me.tabletcPorteMateriali.CODICE_UNIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAMBDANull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.LAMBDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAMBDANull()
            Me(Me.tabletcPorteMateriali.LAMBDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASMITTANZANull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.TRASMITTANZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASMITTANZANull()
            Me(Me.tabletcPorteMateriali.TRASMITTANZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZANull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.RESISTENZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZANull()
            Me(Me.tabletcPorteMateriali.RESISTENZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORENull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.SPESSOREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORENull()
            Me(Me.tabletcPorteMateriali.SPESSOREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDENSITANull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.DENSITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDENSITANull()
            Me(Me.tabletcPorteMateriali.DENSITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCALORE_SPECIFICONull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.CALORE_SPECIFICOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCALORE_SPECIFICONull()
            Me(Me.tabletcPorteMateriali.CALORE_SPECIFICOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPERMEABILITANull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.PERMEABILITAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPERMEABILITANull()
            Me(Me.tabletcPorteMateriali.PERMEABILITAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSALVATAGGIONull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.SALVATAGGIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSALVATAGGIONull()
            Me(Me.tabletcPorteMateriali.SALVATAGGIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDESCRNull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.DESCRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDESCRNull()
            Me(Me.tabletcPorteMateriali.DESCRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsID_COMPONENTINull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.ID_COMPONENTIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetID_COMPONENTINull()
            Me(Me.tabletcPorteMateriali.ID_COMPONENTIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTATO_AGGREGAZIONENull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.STATO_AGGREGAZIONEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTATO_AGGREGAZIONENull()
            Me(Me.tabletcPorteMateriali.STATO_AGGREGAZIONEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZA_NCNull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.RESISTENZA_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZA_NCNull()
            Me(Me.tabletcPorteMateriali.RESISTENZA_NCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORE_NCNull() As Boolean
            Return Me.IsNull(Me.tabletcPorteMateriali.SPESSORE_NCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORE_NCNull()
            Me(Me.tabletcPorteMateriali.SPESSORE_NCColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbMaterialiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbMaterialiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbMaterialiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbMaterialiRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tcParetiMaterialiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tcParetiMaterialiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tcParetiMaterialiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tcParetiMaterialiRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tcPorteMaterialiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tcPorteMaterialiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tcPorteMaterialiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tcPorteMaterialiRow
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
