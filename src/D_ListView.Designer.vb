Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("D_ListView"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class D_ListView
    Inherits Global.System.Data.DataSet

    Private tableT_ShootInfo As T_ShootInfoDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("T_ShootInfo")) Is Nothing) Then
                MyBase.Tables.Add(New T_ShootInfoDataTable(ds.Tables("T_ShootInfo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property T_ShootInfo() As T_ShootInfoDataTable
        Get
            Return Me.tableT_ShootInfo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As D_ListView = CType(MyBase.Clone, D_ListView)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("T_ShootInfo")) Is Nothing) Then
                MyBase.Tables.Add(New T_ShootInfoDataTable(ds.Tables("T_ShootInfo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableT_ShootInfo = CType(MyBase.Tables("T_ShootInfo"), T_ShootInfoDataTable)
        If (initTable = True) Then
            If (Not (Me.tableT_ShootInfo) Is Nothing) Then
                Me.tableT_ShootInfo.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "D_ListView"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/D_ListView.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableT_ShootInfo = New T_ShootInfoDataTable()
        MyBase.Tables.Add(Me.tableT_ShootInfo)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeT_ShootInfo() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As D_ListView = New D_ListView()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    Public Delegate Sub T_ShootInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_ShootInfoRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class T_ShootInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnSEQ As Global.System.Data.DataColumn

        Private columnDelFLG As Global.System.Data.DataColumn

        Private columnPictureView As Global.System.Data.DataColumn

        Private columnPicDir As Global.System.Data.DataColumn

        Private columnPicName As Global.System.Data.DataColumn

        Private columnShootDateTime As Global.System.Data.DataColumn

        Private columnShootTime As Global.System.Data.DataColumn

        Private columnMaker As Global.System.Data.DataColumn

        Private columnModel As Global.System.Data.DataColumn

        Private columnLensInfo As Global.System.Data.DataColumn

        Private columnExposureProgram As Global.System.Data.DataColumn

        Private columnExposureProgramDisp As Global.System.Data.DataColumn

        Private columnExposureMode As Global.System.Data.DataColumn

        Private columnExposureModeDisp As Global.System.Data.DataColumn

        Private columnFocalLength As Global.System.Data.DataColumn

        Private columnFocalLengthDisp As Global.System.Data.DataColumn

        Private columnFValue As Global.System.Data.DataColumn

        Private columnFValueDsip As Global.System.Data.DataColumn

        Private columnShutterSpeed As Global.System.Data.DataColumn

        Private columnShutterSpeedDisp As Global.System.Data.DataColumn

        Private columnISO As Global.System.Data.DataColumn

        Private columnISODisp As Global.System.Data.DataColumn

        Private columnExifVersion As Global.System.Data.DataColumn

        Private columnOrientetion As Global.System.Data.DataColumn

        Private columnExposureViasValue As Global.System.Data.DataColumn

        Private columnExposureViasValueDisp As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "T_ShootInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSEQ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DelFLGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDelFLG
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PictureViewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureView
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PicDirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicDir
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PicNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShootDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShootDateTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShootTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShootTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MakerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaker
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ModelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModel
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LensInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLensInfo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureProgramColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureProgram
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureProgramDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureProgramDisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureMode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureModeDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureModeDisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FocalLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFocalLength
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FocalLengthDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFocalLengthDisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FValueDsipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFValueDsip
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShutterSpeedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutterSpeed
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ShutterSpeedDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShutterSpeedDisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ISOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISO
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ISODispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISODisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExifVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExifVersion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OrientetionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrientetion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureViasValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureViasValue
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExposureViasValueDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExposureViasValueDisp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_ShootInfoRow
            Get
                Return CType(Me.Rows(index), T_ShootInfoRow)
            End Get
        End Property

        Public Event T_ShootInfoRowChanging As T_ShootInfoRowChangeEventHandler

        Public Event T_ShootInfoRowChanged As T_ShootInfoRowChangeEventHandler

        Public Event T_ShootInfoRowDeleting As T_ShootInfoRowChangeEventHandler

        Public Event T_ShootInfoRowDeleted As T_ShootInfoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddT_ShootInfoRow(ByVal row As T_ShootInfoRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddT_ShootInfoRow( _
                    ByVal SEQ As String, _
                    ByVal DelFLG As String, _
                    ByVal PictureView As String, _
                    ByVal PicDir As String, _
                    ByVal PicName As String, _
                    ByVal ShootDateTime As Date, _
                    ByVal ShootTime As String, _
                    ByVal Maker As String, _
                    ByVal Model As String, _
                    ByVal LensInfo As String, _
                    ByVal ExposureProgram As Short, _
                    ByVal ExposureProgramDisp As String, _
                    ByVal ExposureMode As Short, _
                    ByVal ExposureModeDisp As String, _
                    ByVal FocalLength As Integer, _
                    ByVal FocalLengthDisp As String, _
                    ByVal FValue As Integer, _
                    ByVal FValueDsip As String, _
                    ByVal ShutterSpeed As Double, _
                    ByVal ShutterSpeedDisp As String, _
                    ByVal ISO As Integer, _
                    ByVal ISODisp As String, _
                    ByVal ExifVersion As String, _
                    ByVal Orientetion As String, _
                    ByVal ExposureViasValue As Double, _
                    ByVal ExposureViasValueDisp As String) As T_ShootInfoRow
            Dim rowT_ShootInfoRow As T_ShootInfoRow = CType(Me.NewRow, T_ShootInfoRow)
            Dim columnValuesArray() As Object = New Object() {SEQ, DelFLG, PictureView, PicDir, PicName, ShootDateTime, ShootTime, Maker, Model, LensInfo, ExposureProgram, ExposureProgramDisp, ExposureMode, ExposureModeDisp, FocalLength, FocalLengthDisp, FValue, FValueDsip, ShutterSpeed, ShutterSpeedDisp, ISO, ISODisp, ExifVersion, Orientetion, ExposureViasValue, ExposureViasValueDisp}
            rowT_ShootInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_ShootInfoRow)
            Return rowT_ShootInfoRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_ShootInfoDataTable = CType(MyBase.Clone, T_ShootInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_ShootInfoDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnSEQ = MyBase.Columns("SEQ")
            Me.columnDelFLG = MyBase.Columns("DelFLG")
            Me.columnPictureView = MyBase.Columns("PictureView")
            Me.columnPicDir = MyBase.Columns("PicDir")
            Me.columnPicName = MyBase.Columns("PicName")
            Me.columnShootDateTime = MyBase.Columns("ShootDateTime")
            Me.columnShootTime = MyBase.Columns("ShootTime")
            Me.columnMaker = MyBase.Columns("Maker")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnLensInfo = MyBase.Columns("LensInfo")
            Me.columnExposureProgram = MyBase.Columns("ExposureProgram")
            Me.columnExposureProgramDisp = MyBase.Columns("ExposureProgramDisp")
            Me.columnExposureMode = MyBase.Columns("ExposureMode")
            Me.columnExposureModeDisp = MyBase.Columns("ExposureModeDisp")
            Me.columnFocalLength = MyBase.Columns("FocalLength")
            Me.columnFocalLengthDisp = MyBase.Columns("FocalLengthDisp")
            Me.columnFValue = MyBase.Columns("FValue")
            Me.columnFValueDsip = MyBase.Columns("FValueDsip")
            Me.columnShutterSpeed = MyBase.Columns("ShutterSpeed")
            Me.columnShutterSpeedDisp = MyBase.Columns("ShutterSpeedDisp")
            Me.columnISO = MyBase.Columns("ISO")
            Me.columnISODisp = MyBase.Columns("ISODisp")
            Me.columnExifVersion = MyBase.Columns("ExifVersion")
            Me.columnOrientetion = MyBase.Columns("Orientetion")
            Me.columnExposureViasValue = MyBase.Columns("ExposureViasValue")
            Me.columnExposureViasValueDisp = MyBase.Columns("ExposureViasValueDisp")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnSEQ = New Global.System.Data.DataColumn("SEQ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEQ)
            Me.columnDelFLG = New Global.System.Data.DataColumn("DelFLG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelFLG)
            Me.columnPictureView = New Global.System.Data.DataColumn("PictureView", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureView)
            Me.columnPicDir = New Global.System.Data.DataColumn("PicDir", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicDir)
            Me.columnPicName = New Global.System.Data.DataColumn("PicName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicName)
            Me.columnShootDateTime = New Global.System.Data.DataColumn("ShootDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShootDateTime)
            Me.columnShootTime = New Global.System.Data.DataColumn("ShootTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShootTime)
            Me.columnMaker = New Global.System.Data.DataColumn("Maker", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaker)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnLensInfo = New Global.System.Data.DataColumn("LensInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLensInfo)
            Me.columnExposureProgram = New Global.System.Data.DataColumn("ExposureProgram", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureProgram)
            Me.columnExposureProgramDisp = New Global.System.Data.DataColumn("ExposureProgramDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureProgramDisp)
            Me.columnExposureMode = New Global.System.Data.DataColumn("ExposureMode", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureMode)
            Me.columnExposureModeDisp = New Global.System.Data.DataColumn("ExposureModeDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureModeDisp)
            Me.columnFocalLength = New Global.System.Data.DataColumn("FocalLength", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFocalLength)
            Me.columnFocalLengthDisp = New Global.System.Data.DataColumn("FocalLengthDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFocalLengthDisp)
            Me.columnFValue = New Global.System.Data.DataColumn("FValue", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFValue)
            Me.columnFValueDsip = New Global.System.Data.DataColumn("FValueDsip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFValueDsip)
            Me.columnShutterSpeed = New Global.System.Data.DataColumn("ShutterSpeed", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutterSpeed)
            Me.columnShutterSpeedDisp = New Global.System.Data.DataColumn("ShutterSpeedDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShutterSpeedDisp)
            Me.columnISO = New Global.System.Data.DataColumn("ISO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISO)
            Me.columnISODisp = New Global.System.Data.DataColumn("ISODisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISODisp)
            Me.columnExifVersion = New Global.System.Data.DataColumn("ExifVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExifVersion)
            Me.columnOrientetion = New Global.System.Data.DataColumn("Orientetion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrientetion)
            Me.columnExposureViasValue = New Global.System.Data.DataColumn("ExposureViasValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureViasValue)
            Me.columnExposureViasValueDisp = New Global.System.Data.DataColumn("ExposureViasValueDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExposureViasValueDisp)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewT_ShootInfoRow() As T_ShootInfoRow
            Return CType(Me.NewRow, T_ShootInfoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_ShootInfoRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_ShootInfoRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_ShootInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent T_ShootInfoRowChanged(Me, New T_ShootInfoRowChangeEvent(CType(e.Row, T_ShootInfoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_ShootInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent T_ShootInfoRowChanging(Me, New T_ShootInfoRowChangeEvent(CType(e.Row, T_ShootInfoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_ShootInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_ShootInfoRowDeleted(Me, New T_ShootInfoRowChangeEvent(CType(e.Row, T_ShootInfoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_ShootInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_ShootInfoRowDeleting(Me, New T_ShootInfoRowChangeEvent(CType(e.Row, T_ShootInfoRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveT_ShootInfoRow(ByVal row As T_ShootInfoRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As D_ListView = New D_ListView()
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
            attribute2.FixedValue = "T_ShootInfoDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function

        Private Sub T_ShootInfoDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If e.Column.ColumnName = Me.FValueDsipColumn.ColumnName Then
            End If

        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class T_ShootInfoRow
        Inherits Global.System.Data.DataRow

        Private tableT_ShootInfo As T_ShootInfoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_ShootInfo = CType(Me.Table, T_ShootInfoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SEQ() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.SEQColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'SEQ' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.SEQColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DelFLG() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.DelFLGColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'DelFLG' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.DelFLGColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PictureView() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.PictureViewColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'PictureView' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.PictureViewColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PicDir() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.PicDirColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'PicDir' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.PicDirColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PicName() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.PicNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'PicName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.PicNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShootDateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ShootDateTimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ShootDateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_ShootInfo.ShootDateTimeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShootTime() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ShootTimeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ShootTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ShootTimeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Maker() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.MakerColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'Maker' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.MakerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Model() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ModelColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'Model' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ModelColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LensInfo() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.LensInfoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'LensInfo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.LensInfoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureProgram() As Short
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureProgramColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureProgram' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tableT_ShootInfo.ExposureProgramColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureProgramDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureProgramDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureProgramDisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ExposureProgramDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureMode() As Short
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureModeColumn), Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureMode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Short)
                Me(Me.tableT_ShootInfo.ExposureModeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureModeDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureModeDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureModeDisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ExposureModeDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FocalLength() As Integer
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.FocalLengthColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'FocalLength' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_ShootInfo.FocalLengthColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FocalLengthDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.FocalLengthDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'FocalLengthDisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.FocalLengthDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FValue() As Integer
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.FValueColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'FValue' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_ShootInfo.FValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FValueDsip() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.FValueDsipColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'FValueDsip' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.FValueDsipColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShutterSpeed() As Double
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ShutterSpeedColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ShutterSpeed' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableT_ShootInfo.ShutterSpeedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShutterSpeedDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ShutterSpeedDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ShutterSpeedDisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ShutterSpeedDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ISO() As Integer
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ISOColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ISO' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_ShootInfo.ISOColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ISODisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ISODispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ISODisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ISODispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExifVersion() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExifVersionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExifVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ExifVersionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Orientetion() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.OrientetionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'Orientetion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.OrientetionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureViasValue() As Double
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureViasValueColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureViasValue' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableT_ShootInfo.ExposureViasValueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ExposureViasValueDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableT_ShootInfo.ExposureViasValueDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_ShootInfo' にある列 'ExposureViasValueDisp' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_ShootInfo.ExposureViasValueDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSEQNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.SEQColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSEQNull()
            Me(Me.tableT_ShootInfo.SEQColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDelFLGNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.DelFLGColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDelFLGNull()
            Me(Me.tableT_ShootInfo.DelFLGColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPictureViewNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.PictureViewColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPictureViewNull()
            Me(Me.tableT_ShootInfo.PictureViewColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPicDirNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.PicDirColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPicDirNull()
            Me(Me.tableT_ShootInfo.PicDirColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPicNameNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.PicNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPicNameNull()
            Me(Me.tableT_ShootInfo.PicNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShootDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ShootDateTimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShootDateTimeNull()
            Me(Me.tableT_ShootInfo.ShootDateTimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShootTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ShootTimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShootTimeNull()
            Me(Me.tableT_ShootInfo.ShootTimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMakerNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.MakerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMakerNull()
            Me(Me.tableT_ShootInfo.MakerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsModelNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ModelColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetModelNull()
            Me(Me.tableT_ShootInfo.ModelColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLensInfoNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.LensInfoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLensInfoNull()
            Me(Me.tableT_ShootInfo.LensInfoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureProgramNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureProgramColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureProgramNull()
            Me(Me.tableT_ShootInfo.ExposureProgramColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureProgramDispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureProgramDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureProgramDispNull()
            Me(Me.tableT_ShootInfo.ExposureProgramDispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureModeNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureModeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureModeNull()
            Me(Me.tableT_ShootInfo.ExposureModeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureModeDispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureModeDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureModeDispNull()
            Me(Me.tableT_ShootInfo.ExposureModeDispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFocalLengthNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.FocalLengthColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFocalLengthNull()
            Me(Me.tableT_ShootInfo.FocalLengthColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFocalLengthDispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.FocalLengthDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFocalLengthDispNull()
            Me(Me.tableT_ShootInfo.FocalLengthDispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFValueNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.FValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFValueNull()
            Me(Me.tableT_ShootInfo.FValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFValueDsipNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.FValueDsipColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFValueDsipNull()
            Me(Me.tableT_ShootInfo.FValueDsipColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShutterSpeedNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ShutterSpeedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShutterSpeedNull()
            Me(Me.tableT_ShootInfo.ShutterSpeedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShutterSpeedDispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ShutterSpeedDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShutterSpeedDispNull()
            Me(Me.tableT_ShootInfo.ShutterSpeedDispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsISONull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ISOColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetISONull()
            Me(Me.tableT_ShootInfo.ISOColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsISODispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ISODispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetISODispNull()
            Me(Me.tableT_ShootInfo.ISODispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExifVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExifVersionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExifVersionNull()
            Me(Me.tableT_ShootInfo.ExifVersionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOrientetionNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.OrientetionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOrientetionNull()
            Me(Me.tableT_ShootInfo.OrientetionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureViasValueNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureViasValueColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureViasValueNull()
            Me(Me.tableT_ShootInfo.ExposureViasValueColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsExposureViasValueDispNull() As Boolean
            Return Me.IsNull(Me.tableT_ShootInfo.ExposureViasValueDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetExposureViasValueDispNull()
            Me(Me.tableT_ShootInfo.ExposureViasValueDispColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class T_ShootInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_ShootInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As T_ShootInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As T_ShootInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
