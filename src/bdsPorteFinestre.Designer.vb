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
 Global.System.Xml.Serialization.XmlRootAttribute("bdsPorteFinestre"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class bdsPorteFinestre
    Inherits Global.System.Data.DataSet
    
    Private tabletbPorteFinestre As tbPorteFinestreDataTable
    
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
        If (Me.IsBinarySerialized(info, context) = True) Then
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
            If (Not (ds.Tables("tbPorteFinestre")) Is Nothing) Then
                MyBase.Tables.Add(New tbPorteFinestreDataTable(ds.Tables("tbPorteFinestre")))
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
    Public ReadOnly Property tbPorteFinestre() As tbPorteFinestreDataTable
        Get
            Return Me.tabletbPorteFinestre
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
        Dim cln As bdsPorteFinestre = CType(MyBase.Clone,bdsPorteFinestre)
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
            If (Not (ds.Tables("tbPorteFinestre")) Is Nothing) Then
                MyBase.Tables.Add(New tbPorteFinestreDataTable(ds.Tables("tbPorteFinestre")))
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
        Me.tabletbPorteFinestre = CType(MyBase.Tables("tbPorteFinestre"),tbPorteFinestreDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbPorteFinestre) Is Nothing) Then
                Me.tabletbPorteFinestre.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "bdsPorteFinestre"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/bdsPorteFinestre.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbPorteFinestre = New tbPorteFinestreDataTable()
        MyBase.Tables.Add(Me.tabletbPorteFinestre)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetbPorteFinestre() As Boolean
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
        Dim ds As bdsPorteFinestre = New bdsPorteFinestre()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub tbPorteFinestreRowChangeEventHandler(ByVal sender As Object, ByVal e As tbPorteFinestreRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tbPorteFinestreDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNOME As Global.System.Data.DataColumn
        
        Private columnNUM_ELEMS As Global.System.Data.DataColumn
        
        Private columnNUM_ANTE As Global.System.Data.DataColumn
        
        Private columnLARG_LEGNO As Global.System.Data.DataColumn
        
        Private columnSPESSORE As Global.System.Data.DataColumn
        
        Private columnTRASM_TELAIO As Global.System.Data.DataColumn
        
        Private columnTRASM_VETRO As Global.System.Data.DataColumn
        
        Private columnTRASM_PONTE As Global.System.Data.DataColumn
        
        Private columnFATT_SOLARE_G As Global.System.Data.DataColumn
        
        Private columnPERM_ARIA As Global.System.Data.DataColumn
        
        Private columnTRASMITTANZA As Global.System.Data.DataColumn
        
        Private columnRESISTENZA As Global.System.Data.DataColumn
        
        Private columnSALVATAGGIO As Global.System.Data.DataColumn
        
        Private columnCOERENZA_MAT As Global.System.Data.DataColumn
        
        Private columnTIPO_LEGNO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbPorteFinestre"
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
        Public ReadOnly Property NUM_ELEMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUM_ELEMS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NUM_ANTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUM_ANTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LARG_LEGNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLARG_LEGNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SPESSOREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPESSORE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRASM_TELAIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRASM_TELAIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRASM_VETROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRASM_VETRO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRASM_PONTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRASM_PONTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FATT_SOLARE_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFATT_SOLARE_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PERM_ARIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPERM_ARIA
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
        Public ReadOnly Property SALVATAGGIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVATAGGIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property COERENZA_MATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOERENZA_MAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TIPO_LEGNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_LEGNO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbPorteFinestreRow
            Get
                Return CType(Me.Rows(index),tbPorteFinestreRow)
            End Get
        End Property
        
        Public Event tbPorteFinestreRowChanging As tbPorteFinestreRowChangeEventHandler
        
        Public Event tbPorteFinestreRowChanged As tbPorteFinestreRowChangeEventHandler
        
        Public Event tbPorteFinestreRowDeleting As tbPorteFinestreRowChangeEventHandler
        
        Public Event tbPorteFinestreRowDeleted As tbPorteFinestreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtbPorteFinestreRow(ByVal row As tbPorteFinestreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtbPorteFinestreRow( _
                    ByVal NOME As String,  _
                    ByVal NUM_ELEMS As Integer,  _
                    ByVal NUM_ANTE As Integer,  _
                    ByVal LARG_LEGNO As Double,  _
                    ByVal SPESSORE As Double,  _
                    ByVal TRASM_TELAIO As Double,  _
                    ByVal TRASM_VETRO As Double,  _
                    ByVal TRASM_PONTE As Double,  _
                    ByVal FATT_SOLARE_G As Double,  _
                    ByVal PERM_ARIA As Double,  _
                    ByVal TRASMITTANZA As Double,  _
                    ByVal RESISTENZA As Double,  _
                    ByVal SALVATAGGIO As Integer,  _
                    ByVal COERENZA_MAT As Integer,  _
                    ByVal TIPO_LEGNO As String) As tbPorteFinestreRow
            Dim rowtbPorteFinestreRow As tbPorteFinestreRow = CType(Me.NewRow,tbPorteFinestreRow)
            rowtbPorteFinestreRow.ItemArray = New Object() {Nothing, NOME, NUM_ELEMS, NUM_ANTE, LARG_LEGNO, SPESSORE, TRASM_TELAIO, TRASM_VETRO, TRASM_PONTE, FATT_SOLARE_G, PERM_ARIA, TRASMITTANZA, RESISTENZA, SALVATAGGIO, COERENZA_MAT, TIPO_LEGNO}
            Me.Rows.Add(rowtbPorteFinestreRow)
            Return rowtbPorteFinestreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As tbPorteFinestreRow
            Return CType(Me.Rows.Find(New Object() {ID}),tbPorteFinestreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbPorteFinestreDataTable = CType(MyBase.Clone,tbPorteFinestreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbPorteFinestreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNOME = MyBase.Columns("NOME")
            Me.columnNUM_ELEMS = MyBase.Columns("NUM_ELEMS")
            Me.columnNUM_ANTE = MyBase.Columns("NUM_ANTE")
            Me.columnLARG_LEGNO = MyBase.Columns("LARG_LEGNO")
            Me.columnSPESSORE = MyBase.Columns("SPESSORE")
            Me.columnTRASM_TELAIO = MyBase.Columns("TRASM_TELAIO")
            Me.columnTRASM_VETRO = MyBase.Columns("TRASM_VETRO")
            Me.columnTRASM_PONTE = MyBase.Columns("TRASM_PONTE")
            Me.columnFATT_SOLARE_G = MyBase.Columns("FATT_SOLARE_G")
            Me.columnPERM_ARIA = MyBase.Columns("PERM_ARIA")
            Me.columnTRASMITTANZA = MyBase.Columns("TRASMITTANZA")
            Me.columnRESISTENZA = MyBase.Columns("RESISTENZA")
            Me.columnSALVATAGGIO = MyBase.Columns("SALVATAGGIO")
            Me.columnCOERENZA_MAT = MyBase.Columns("COERENZA_MAT")
            Me.columnTIPO_LEGNO = MyBase.Columns("TIPO_LEGNO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNOME = New Global.System.Data.DataColumn("NOME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOME)
            Me.columnNUM_ELEMS = New Global.System.Data.DataColumn("NUM_ELEMS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUM_ELEMS)
            Me.columnNUM_ANTE = New Global.System.Data.DataColumn("NUM_ANTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUM_ANTE)
            Me.columnLARG_LEGNO = New Global.System.Data.DataColumn("LARG_LEGNO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLARG_LEGNO)
            Me.columnSPESSORE = New Global.System.Data.DataColumn("SPESSORE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPESSORE)
            Me.columnTRASM_TELAIO = New Global.System.Data.DataColumn("TRASM_TELAIO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASM_TELAIO)
            Me.columnTRASM_VETRO = New Global.System.Data.DataColumn("TRASM_VETRO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASM_VETRO)
            Me.columnTRASM_PONTE = New Global.System.Data.DataColumn("TRASM_PONTE", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASM_PONTE)
            Me.columnFATT_SOLARE_G = New Global.System.Data.DataColumn("FATT_SOLARE_G", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFATT_SOLARE_G)
            Me.columnPERM_ARIA = New Global.System.Data.DataColumn("PERM_ARIA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERM_ARIA)
            Me.columnTRASMITTANZA = New Global.System.Data.DataColumn("TRASMITTANZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASMITTANZA)
            Me.columnRESISTENZA = New Global.System.Data.DataColumn("RESISTENZA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESISTENZA)
            Me.columnSALVATAGGIO = New Global.System.Data.DataColumn("SALVATAGGIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALVATAGGIO)
            Me.columnCOERENZA_MAT = New Global.System.Data.DataColumn("COERENZA_MAT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOERENZA_MAT)
            Me.columnTIPO_LEGNO = New Global.System.Data.DataColumn("TIPO_LEGNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_LEGNO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnNOME.MaxLength = 50
            Me.columnTIPO_LEGNO.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtbPorteFinestreRow() As tbPorteFinestreRow
            Return CType(Me.NewRow,tbPorteFinestreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbPorteFinestreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbPorteFinestreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbPorteFinestreRowChangedEvent) Is Nothing) Then
                RaiseEvent tbPorteFinestreRowChanged(Me, New tbPorteFinestreRowChangeEvent(CType(e.Row,tbPorteFinestreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbPorteFinestreRowChangingEvent) Is Nothing) Then
                RaiseEvent tbPorteFinestreRowChanging(Me, New tbPorteFinestreRowChangeEvent(CType(e.Row,tbPorteFinestreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbPorteFinestreRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbPorteFinestreRowDeleted(Me, New tbPorteFinestreRowChangeEvent(CType(e.Row,tbPorteFinestreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbPorteFinestreRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbPorteFinestreRowDeleting(Me, New tbPorteFinestreRowChangeEvent(CType(e.Row,tbPorteFinestreRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetbPorteFinestreRow(ByVal row As tbPorteFinestreRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As bdsPorteFinestre = New bdsPorteFinestre()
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
            attribute2.FixedValue = "tbPorteFinestreDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbPorteFinestreRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbPorteFinestre As tbPorteFinestreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbPorteFinestre = CType(Me.Table,tbPorteFinestreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tabletbPorteFinestre.IDColumn),Integer)
            End Get
            Set
                Me(Me.tabletbPorteFinestre.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NOME() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.NOMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NOME' nella tabella 'tbPorteFinestre' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.NOMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUM_ELEMS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.NUM_ELEMSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NUM_ELEMS' nella tabella 'tbPorteFinestre' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.NUM_ELEMSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUM_ANTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.NUM_ANTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NUM_ANTE' nella tabella 'tbPorteFinestre' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.NUM_ANTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LARG_LEGNO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.LARG_LEGNOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LARG_LEGNO' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.LARG_LEGNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPESSORE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.SPESSOREColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SPESSORE' nella tabella 'tbPorteFinestre' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.SPESSOREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASM_TELAIO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.TRASM_TELAIOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASM_TELAIO' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.TRASM_TELAIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASM_VETRO() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.TRASM_VETROColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASM_VETRO' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.TRASM_VETROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASM_PONTE() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.TRASM_PONTEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASM_PONTE' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.TRASM_PONTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FATT_SOLARE_G() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.FATT_SOLARE_GColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FATT_SOLARE_G' nella tabella 'tbPorteFinestre' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.FATT_SOLARE_GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PERM_ARIA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.PERM_ARIAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PERM_ARIA' nella tabella 'tbPorteFinestre' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.PERM_ARIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRASMITTANZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.TRASMITTANZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRASMITTANZA' nella tabella 'tbPorteFinestre' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.TRASMITTANZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RESISTENZA() As Double
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.RESISTENZAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RESISTENZA' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.RESISTENZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SALVATAGGIO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.SALVATAGGIOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SALVATAGGIO' nella tabella 'tbPorteFinestre' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.SALVATAGGIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COERENZA_MAT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.COERENZA_MATColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'COERENZA_MAT' nella tabella 'tbPorteFinestre' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.COERENZA_MATColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TIPO_LEGNO() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbPorteFinestre.TIPO_LEGNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TIPO_LEGNO' nella tabella 'tbPorteFinestre' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbPorteFinestre.TIPO_LEGNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNOMENull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.NOMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNOMENull()
            Me(Me.tabletbPorteFinestre.NOMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUM_ELEMSNull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.NUM_ELEMSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUM_ELEMSNull()
            Me(Me.tabletbPorteFinestre.NUM_ELEMSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUM_ANTENull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.NUM_ANTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUM_ANTENull()
            Me(Me.tabletbPorteFinestre.NUM_ANTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLARG_LEGNONull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.LARG_LEGNOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLARG_LEGNONull()
            Me(Me.tabletbPorteFinestre.LARG_LEGNOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPESSORENull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.SPESSOREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPESSORENull()
            Me(Me.tabletbPorteFinestre.SPESSOREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASM_TELAIONull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.TRASM_TELAIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASM_TELAIONull()
            Me(Me.tabletbPorteFinestre.TRASM_TELAIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASM_VETRONull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.TRASM_VETROColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASM_VETRONull()
            Me(Me.tabletbPorteFinestre.TRASM_VETROColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASM_PONTENull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.TRASM_PONTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASM_PONTENull()
            Me(Me.tabletbPorteFinestre.TRASM_PONTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFATT_SOLARE_GNull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.FATT_SOLARE_GColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFATT_SOLARE_GNull()
            Me(Me.tabletbPorteFinestre.FATT_SOLARE_GColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPERM_ARIANull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.PERM_ARIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPERM_ARIANull()
            Me(Me.tabletbPorteFinestre.PERM_ARIAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRASMITTANZANull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.TRASMITTANZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRASMITTANZANull()
            Me(Me.tabletbPorteFinestre.TRASMITTANZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRESISTENZANull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.RESISTENZAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRESISTENZANull()
            Me(Me.tabletbPorteFinestre.RESISTENZAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSALVATAGGIONull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.SALVATAGGIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSALVATAGGIONull()
            Me(Me.tabletbPorteFinestre.SALVATAGGIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOERENZA_MATNull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.COERENZA_MATColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOERENZA_MATNull()
            Me(Me.tabletbPorteFinestre.COERENZA_MATColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTIPO_LEGNONull() As Boolean
            Return Me.IsNull(Me.tabletbPorteFinestre.TIPO_LEGNOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTIPO_LEGNONull()
            Me(Me.tabletbPorteFinestre.TIPO_LEGNOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tbPorteFinestreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbPorteFinestreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tbPorteFinestreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tbPorteFinestreRow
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
