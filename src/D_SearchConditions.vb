' Defines an in-memory, strongly typed data set with one table named SearchConditions, whose eight
' columns are a Short SEQ and seven string columns, plus the matching row and row-event classes.
' The schema is built in code by InitClass inside BeginInit/EndInit, and typed fields cache the
' table and its columns so callers get typed access without name lookups. Whenever the underlying
' collections may have been rebuilt (deserialization, Clone, XML reading, removal of a table),
' InitVars re-binds those cached references by name, so it must run after any such change.
' Serialization supports the binary form and XML with the schema embedded. Static schema-provider
' methods register the data set's XSD in an XmlSchemaSet only when no byte-equal copy is already
' present.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("D_SearchConditions"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class D_SearchConditions
    Inherits Global.System.Data.DataSet
    ''' <summary>
    ''' Cached reference to the SearchConditions table. It is Nothing whenever that table is not in
    ''' Tables, for example after it has been removed and SchemaChanged has re-run InitVars.
    ''' </summary>
    Private tableSearchConditions As SearchConditionsDataTable
    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode. It defaults to IncludeSchema, is
    ''' set again in InitClass, and is copied explicitly by Clone because the base clone does not
    ''' carry it.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    ''' <summary>
    ''' Builds a fresh instance. InitClass creates the table and columns between BeginInit and
    ''' EndInit. The schema-change handler is attached afterwards and reacts only to removals, so
    ''' the single Add done in InitClass never triggers it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Deserialization constructor. The base call passes False so that the base class does not
    ''' construct the schema itself. This constructor then either re-binds binary-restored tables or
    ''' rebuilds the typed table from the XML schema string stored in the payload.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' For the binary form, the tables already exist once the base constructor returns. Only
        ' the data set's table field is re-bound. InitVars(False) skips column re-binding because
        ' the table's own deserialization constructor already called InitVars.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML form stores the schema as a string under the key XmlSchema. The row data is
        ' loaded later by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With the schema included, it is parsed into a plain DataSet first. The SearchConditions
        ' table is then re-created as the typed class through the copy constructor, which copies
        ' only names and settings and no columns. Merge then adds the columns.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("SearchConditions")) Is Nothing) Then
                MyBase.Tables.Add(New SearchConditionsDataTable(ds.Tables("SearchConditions")))
            End If
            ' Data-set-level settings are taken from the parsed schema before merging, so the
            ' merged table sees the same locale, case sensitivity and constraint setting.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add creates every column the typed table lacks, which
            ' is all of them here because the copy constructor adds none. The False argument means
            ' incoming values do not yield to existing changes.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Column references exist only after the merge, so the typed fields are bound here and
            ' not earlier.
            Me.InitVars()
        Else
            ' In any other mode, the schema string is read straight into this instance instead.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized rows. It has to come after the schema setup above, because the rows
        ' need the tables and columns to exist.
        Me.GetSerializationData(info, context)
        ' The handler is attached last so that the tables added during reconstruction do not pass
        ' through SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    ''' <summary>
    ''' Typed accessor for the single table. It returns the cached field, which is Nothing if the
    ''' table has been removed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property SearchConditions() As SearchConditionsDataTable
        Get
            Return Me.tableSearchConditions
        End Get
    End Property
    ''' <summary>
    ''' Overridden so the mode is stored in this class's own field. Clone copies that field.
    ''' </summary>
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
    ''' <summary>
    ''' Shadowed with Hidden designer visibility so that the designer does not persist the
    ''' collection. Its contents are recreated by InitClass.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    ''' <summary>
    ''' Shadowed and hidden from designer persistence for the same reason as Tables. InitClass adds
    ''' no relations.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    ''' <summary>
    ''' Rebuilds the same schema as the public constructor when the base DataSet asks a derived
    ''' instance to initialize itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' The base Clone copies the schema into a new instance of this type. That copy's typed fields
    ''' are still unbound, so InitVars is required before the fields are usable. The serialization
    ''' mode is copied by hand.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As D_SearchConditions = CType(MyBase.Clone,D_SearchConditions)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    ''' <summary>
    ''' Returning False keeps the Tables collection out of designer serialization, since the
    ''' constructor recreates it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    ''' <summary>
    ''' Returning False keeps the Relations collection out of designer serialization as well.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    ''' <summary>
    ''' Reads XML for IXmlSerializable. The flow mirrors the deserialization constructor, except
    ''' that the temporary DataSet reads the full XML (schema and data) from the reader, not just a
    ''' schema string.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes the table created by the constructor. Through SchemaChanged this also
            ' clears the typed field. Without the reset, adding a second table named
            ' SearchConditions would clash with the existing one.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("SearchConditions")) Is Nothing) Then
                MyBase.Tables.Add(New SearchConditionsDataTable(ds.Tables("SearchConditions")))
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
            ' Otherwise the XML is read directly into this instance, and the typed fields are
            ' re-bound because reading may have replaced the table and columns.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    ''' <summary>
    ''' Produces the data set's XSD as an XmlSchema by writing it to memory and parsing it back.
    ''' Resetting Position to 0 is needed because the writer leaves the stream at its end, and the
    ''' reader would otherwise see no content.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    ''' <summary>
    ''' Shorthand that re-binds both the table field and the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    ''' <summary>
    ''' Looks up the table by name; CType of a missing table gives Nothing instead of throwing. The
    ''' initTable flag allows skipping the column re-binding when the table has already done it
    ''' itself, as in the binary deserialization path.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableSearchConditions = CType(MyBase.Tables("SearchConditions"),SearchConditionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchConditions) Is Nothing) Then
                Me.tableSearchConditions.InitVars
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the data set's name, namespace, constraint enforcement and serialization mode, then
    ''' adds a new table whose own constructor builds the eight columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "D_SearchConditions"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/D_SearchConditions.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSearchConditions = New SearchConditionsDataTable()
        MyBase.Tables.Add(Me.tableSearchConditions)
    End Sub
    ''' <summary>
    ''' Returning False keeps the typed table property out of designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSearchConditions() As Boolean
        Return false
    End Function
    ''' <summary>
    ''' Handles changes to both the Tables and Relations collections. Only Remove triggers InitVars,
    ''' which leaves the table field Nothing when SearchConditions was removed. Code that adds a
    ''' table must call InitVars itself, as the constructors and the read methods do.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    ''' <summary>
    ''' Schema provider named in the class's XmlSchemaProvider attribute. It returns a complex type
    ''' whose content is any element in the data set's namespace. As a side effect it adds the data
    ''' set's XSD to the set, unless a schema with the same target namespace already compares equal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As D_SearchConditions = New D_SearchConditions()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Each schema already in the set under this target namespace is serialized into s2 and
        ' compared with s1, the serialized data set schema. Only candidates of equal byte length
        ' are compared byte by byte. When the loop runs to the end of s1, the type is returned
        ' without adding anything.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is reused for each candidate, so it is truncated before the next schema
                    ' is written.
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
                ' The Finally block closes both streams on every exit, including the early Return
                ' inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when the namespace is not yet in the set or no candidate matched, so the data
        ' set's schema is added here.
        xs.Add(dsSchema)
        Return type
    End Function
    
    ''' <summary>
    ''' Signature for the four typed row events. The argument carries the row already cast to
    ''' SearchConditionsRow, together with the action.
    ''' </summary>
    Public Delegate Sub SearchConditionsRowChangeEventHandler(ByVal sender As Object, ByVal e As SearchConditionsRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class SearchConditionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column references are cached so that row accessors avoid lookups by name. InitClass
        ''' creates them and InitVars re-binds them by name after cloning or deserialization; a name
        ''' that is not found leaves the field Nothing.
        ''' </summary>
        Private columnSEQ As Global.System.Data.DataColumn
        
        Private columnSearchConditionName As Global.System.Data.DataColumn
        
        Private columnSearchConditionDisp1 As Global.System.Data.DataColumn
        
        Private columnSearchCondition1Prm1 As Global.System.Data.DataColumn
        
        Private columnSearchCondition1Prm2 As Global.System.Data.DataColumn
        
        Private columnSearchConditionDisp2 As Global.System.Data.DataColumn
        
        Private columnSearchCondition2Prm1 As Global.System.Data.DataColumn
        
        Private columnSearchCondition2Prm2 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the table name before InitClass so the columns are added to a table that is already
        ''' named SearchConditions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SearchConditions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copy constructor used while rebuilding from a schema. It takes the name, prefix and
        ''' minimum capacity, and takes case sensitivity, locale and namespace only when they differ
        ''' from the source's data set, so that otherwise they follow this table's own data set. It
        ''' creates no columns; the caller supplies them by merging.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the columns and rows from the payload. InitVars then
        ''' points the typed column fields at the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached SEQ column, which has type Short. The other column properties below
        ''' follow the same pattern for the seven string columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSEQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchConditionNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchConditionName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchConditionDisp1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchConditionDisp1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchCondition1Prm1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchCondition1Prm1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchCondition1Prm2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchCondition1Prm2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchConditionDisp2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchConditionDisp2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchCondition2Prm1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchCondition2Prm1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SearchCondition2Prm2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSearchCondition2Prm2
            End Get
        End Property
        
        ''' <summary>
        ''' Counts all entries in Rows, including rows marked Deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at the given position. The cast holds because NewRowFromBuilder makes
        ''' every row of this table a SearchConditionsRow. An out-of-range index throws from the
        ''' Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As SearchConditionsRow
            Get
                Return CType(Me.Rows(index),SearchConditionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised after the matching base DataTable event has run.
        ''' </summary>
        Public Event SearchConditionsRowChanging As SearchConditionsRowChangeEventHandler
        
        Public Event SearchConditionsRowChanged As SearchConditionsRowChangeEventHandler
        
        Public Event SearchConditionsRowDeleting As SearchConditionsRowChangeEventHandler
        
        Public Event SearchConditionsRowDeleted As SearchConditionsRowChangeEventHandler
        
        ''' <summary>
        ''' The row must have been created by this table's NewRow or NewSearchConditionsRow. Adding
        ''' it attaches it and raises the change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSearchConditionsRow(ByVal row As SearchConditionsRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row, fills it positionally through ItemArray and adds it. The array order must
        ''' match the column order set in InitClass, with SEQ first and SearchCondition2Prm2 last.
        ''' For example, AddSearchConditionsRow(3, "A", ...) stores 3 in SEQ and "A" in
        ''' SearchConditionName.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSearchConditionsRow(ByVal SEQ As Short, ByVal SearchConditionName As String, ByVal SearchConditionDisp1 As String, ByVal SearchCondition1Prm1 As String, ByVal SearchCondition1Prm2 As String, ByVal SearchConditionDisp2 As String, ByVal SearchCondition2Prm1 As String, ByVal SearchCondition2Prm2 As String) As SearchConditionsRow
            Dim rowSearchConditionsRow As SearchConditionsRow = CType(Me.NewRow,SearchConditionsRow)
            Dim columnValuesArray() As Object = New Object() {SEQ, SearchConditionName, SearchConditionDisp1, SearchCondition1Prm1, SearchCondition1Prm2, SearchConditionDisp2, SearchCondition2Prm1, SearchCondition2Prm2}
            rowSearchConditionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSearchConditionsRow)
            Return rowSearchConditionsRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows, so each item comes out typed as Object and needs a cast to
        ''' SearchConditionsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance and copies the schema. InitVars
        ''' then binds the copy's column fields to its own columns and not to this table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SearchConditionsDataTable = CType(MyBase.Clone,SearchConditionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base class create clones and copies as this typed class, so that the casts in
        ''' Clone succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SearchConditionsDataTable()
        End Function
        
        ''' <summary>
        ''' Re-binds each column field by name. This must be called whenever the Columns collection
        ''' was filled by something other than InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSEQ = MyBase.Columns("SEQ")
            Me.columnSearchConditionName = MyBase.Columns("SearchConditionName")
            Me.columnSearchConditionDisp1 = MyBase.Columns("SearchConditionDisp1")
            Me.columnSearchCondition1Prm1 = MyBase.Columns("SearchCondition1Prm1")
            Me.columnSearchCondition1Prm2 = MyBase.Columns("SearchCondition1Prm2")
            Me.columnSearchConditionDisp2 = MyBase.Columns("SearchConditionDisp2")
            Me.columnSearchCondition2Prm1 = MyBase.Columns("SearchCondition2Prm1")
            Me.columnSearchCondition2Prm2 = MyBase.Columns("SearchCondition2Prm2")
        End Sub
        
        ''' <summary>
        ''' Defines the eight columns in a fixed order that the positional ItemArray in
        ''' AddSearchConditionsRow relies on. None sets a default or disallows nulls, so new rows
        ''' start with DBNull in every column. MappingType.Element writes each value as a child
        ''' element in XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSEQ = New Global.System.Data.DataColumn("SEQ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEQ)
            Me.columnSearchConditionName = New Global.System.Data.DataColumn("SearchConditionName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchConditionName)
            Me.columnSearchConditionDisp1 = New Global.System.Data.DataColumn("SearchConditionDisp1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchConditionDisp1)
            Me.columnSearchCondition1Prm1 = New Global.System.Data.DataColumn("SearchCondition1Prm1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchCondition1Prm1)
            Me.columnSearchCondition1Prm2 = New Global.System.Data.DataColumn("SearchCondition1Prm2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchCondition1Prm2)
            Me.columnSearchConditionDisp2 = New Global.System.Data.DataColumn("SearchConditionDisp2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchConditionDisp2)
            Me.columnSearchCondition2Prm1 = New Global.System.Data.DataColumn("SearchCondition2Prm1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchCondition2Prm1)
            Me.columnSearchCondition2Prm2 = New Global.System.Data.DataColumn("SearchCondition2Prm2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSearchCondition2Prm2)
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row. It is not part of the table until it is passed to
        ''' AddSearchConditionsRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSearchConditionsRow() As SearchConditionsRow
            Return CType(Me.NewRow,SearchConditionsRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this method, so every row this table creates is a
        ''' SearchConditionsRow. The typed casts elsewhere depend on this.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SearchConditionsRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class the row type so it can create arrays of SearchConditionsRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SearchConditionsRow)
        End Function
        
        ''' <summary>
        ''' Runs the base handling first, then raises the typed event only when it has subscribers,
        ''' which avoids building an event argument nobody reads.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SearchConditionsRowChangedEvent) Is Nothing) Then
                RaiseEvent SearchConditionsRowChanged(Me, New SearchConditionsRowChangeEvent(CType(e.Row,SearchConditionsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the event raised before a row change; it fires after the base handler
        ''' runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SearchConditionsRowChangingEvent) Is Nothing) Then
                RaiseEvent SearchConditionsRowChanging(Me, New SearchConditionsRowChangeEvent(CType(e.Row,SearchConditionsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the event raised after a row is deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SearchConditionsRowDeletedEvent) Is Nothing) Then
                RaiseEvent SearchConditionsRowDeleted(Me, New SearchConditionsRowChangeEvent(CType(e.Row,SearchConditionsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same pattern for the event raised before a row is deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SearchConditionsRowDeletingEvent) Is Nothing) Then
                RaiseEvent SearchConditionsRowDeleting(Me, New SearchConditionsRowChangeEvent(CType(e.Row,SearchConditionsRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove detaches the row immediately instead of marking it Deleted, so no pending
        ''' deletion remains for a later AcceptChanges or update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSearchConditionsRow(ByVal row As SearchConditionsRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table alone. The returned type allows any number of XML Schema
        ''' elements, processed laxly (Decimal.MaxValue marks unbounded), followed by one required
        ''' diffgram element. Fixed attributes record the data set namespace and the table type
        ''' name. The data set schema is added to the set with the same duplicate check as
        ''' GetTypedDataSetSchema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As D_SearchConditions = New D_SearchConditions()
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
            attribute2.FixedValue = "SearchConditionsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Candidate schemas under the same target namespace are compared byte by byte with the
            ' serialized data set schema. The type is returned early when a comparison runs to the
            ' end of s1.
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
            ' No matching schema was found, so the data set's schema is registered before
            ' returning the type.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchConditionsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table is cached when the row is built, so each property reaches its column
        ''' through the typed fields without a lookup by name.
        ''' </summary>
        Private tableSearchConditions As SearchConditionsDataTable
        
        ''' <summary>
        ''' Called only through the table's NewRowFromBuilder, so Table is always a
        ''' SearchConditionsDataTable at this point and the cast holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearchConditions = CType(Me.Table,SearchConditionsDataTable)
        End Sub
        
        ''' <summary>
        ''' Getter: a DBNull value fails the cast to Short with InvalidCastException, which is
        ''' rethrown as StrongTypingException with the cast error as inner exception. Callers should
        ''' check IsSEQNull first. Setter: stores the Short directly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SEQ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SEQColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SEQ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SEQColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with SEQ, reading a DBNull value makes the String cast fail, and the failure surfaces
        ''' as StrongTypingException. The remaining string properties below behave the same way,
        ''' each for its own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchConditionName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchConditionNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchConditionName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchConditionNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchConditionDisp1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchConditionDisp1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchConditionDisp1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchConditionDisp1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchCondition1Prm1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchCondition1Prm1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchCondition1Prm1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchCondition1Prm1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchCondition1Prm2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchCondition1Prm2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchCondition1Prm2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchCondition1Prm2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchConditionDisp2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchConditionDisp2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchConditionDisp2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchConditionDisp2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchCondition2Prm1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchCondition2Prm1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchCondition2Prm1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchCondition2Prm1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchCondition2Prm2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchConditions.SearchCondition2Prm2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'SearchConditions' にある列 'SearchCondition2Prm2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchConditions.SearchCondition2Prm2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests for DBNull in SEQ. This is the safe way to read the column before calling the SEQ
        ''' getter, which throws on null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSEQNull() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SEQColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull, since SEQ is a Short and a Short property cannot hold Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSEQNull()
            Me(Me.tableSearchConditions.SEQColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The null test and null setter pairs from here on follow the same pattern, one pair for
        ''' each string column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchConditionNameNull() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchConditionNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchConditionNameNull()
            Me(Me.tableSearchConditions.SearchConditionNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchConditionDisp1Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchConditionDisp1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchConditionDisp1Null()
            Me(Me.tableSearchConditions.SearchConditionDisp1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchCondition1Prm1Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchCondition1Prm1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchCondition1Prm1Null()
            Me(Me.tableSearchConditions.SearchCondition1Prm1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchCondition1Prm2Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchCondition1Prm2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchCondition1Prm2Null()
            Me(Me.tableSearchConditions.SearchCondition1Prm2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchConditionDisp2Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchConditionDisp2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchConditionDisp2Null()
            Me(Me.tableSearchConditions.SearchConditionDisp2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchCondition2Prm1Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchCondition2Prm1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchCondition2Prm1Null()
            Me(Me.tableSearchConditions.SearchCondition2Prm1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchCondition2Prm2Null() As Boolean
            Return Me.IsNull(Me.tableSearchConditions.SearchCondition2Prm2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchCondition2Prm2Null()
            Me(Me.tableSearchConditions.SearchCondition2Prm2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchConditionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are captured at construction and exposed read-only to event handlers.
        ''' </summary>
        Private eventRow As SearchConditionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by the table's On-overrides from the base event's row, cast to the typed row, and
        ''' its action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SearchConditionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SearchConditionsRow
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
