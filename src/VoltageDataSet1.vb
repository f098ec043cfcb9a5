''' <summary>
''' Holds an in-memory data set with a single table, "Capacitor Voltage Master", whose rows pair a
''' nullable integer Voltage with an auto-numbered integer ID that is the table's primary key. The
''' outer class creates the table in InitClass. InitVars re-points the cached table field, and the
''' table's cached column fields, whenever tables are rebuilt by deserialization, XML reading,
''' cloning or removal. The table builds typed rows through NewRowFromBuilder, and those rows read
''' and write values through the table's column fields. Each row change is raised again as a typed
''' event carrying the row and its action, and the shared schema methods describe both classes to
''' XML serialization.
''' </summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.Design.HelpKeyword("vs.data.DataSet"), _
 Global.System.Xml.Serialization.XmlRoot("VoltageDataSet1"), _
 Global.System.Xml.Serialization.XmlSchemaProvider("GetTypedDataSetSchema"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DesignerCategory("code"), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class VoltageDataSet1
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached typed reference to the one table; InitVars keeps it in step with MyBase.Tables, and
    ''' it is Nothing when no table of that name is present.
    ''' </summary>
    Private tableCapacitor_Voltage_Master As Capacitor_Voltage_MasterDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property; it starts at
    ''' IncludeSchema, so a copy that is not given an explicit value falls back to that.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' Subscribing after InitClass means the table it adds does not go through SchemaChanged;
        ' the handler only reacts to Remove anyway.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        ' The binary format restores typed tables through their own serialization constructor,
        ' which already binds the columns, so InitVars(False) only re-points the table field.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML serialization stores the schema as a string under the "XmlSchema" key; both branches
        ' below parse it from that string.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The table is added only if the stored schema has it; otherwise the cached field
            ' stays Nothing after InitVars.
            If (Not (ds.Tables("Capacitor Voltage Master")) Is Nothing) Then
                ' The copy constructor adds an empty typed table with no columns; the Merge below
                ' adds the missing columns because it uses MissingSchemaAction.Add.
                MyBase.Tables.Add(New Capacitor_Voltage_MasterDataTable(ds.Tables("Capacitor Voltage Master")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merges the parsed schema into this instance so the typed table receives its columns;
            ' InitVars then binds the column fields to them.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized row data only after the schema and typed table exist, so the rows
        ' land in typed columns.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the table; the value follows the last InitVars call.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode(), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Capacitor_Voltage_Master() As Capacitor_Voltage_MasterDataTable
        Get
            Return Me.tableCapacitor_Voltage_Master
        End Get
    End Property

    ''' <summary>
    ''' Overridden so the mode is kept in this class's own field; Clone copies it explicitly.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(True), _
     Global.System.Diagnostics.DebuggerNonUserCode(), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from designer serialization; the tables are rebuilt by InitClass rather than written
    ''' out.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode(), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode(), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As VoltageDataSet1 = CType(MyBase.Clone(), VoltageDataSet1)
        cln.InitVars()
        ' Without this copy a source set to ExcludeSchema would yield a clone reporting
        ' IncludeSchema, the field's initial value.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the tables and relations already present, so the typed table is added
            ' again below and InitVars re-binds the fields.
            Me.Reset()
            Dim ds As New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Capacitor Voltage Master")) Is Nothing) Then
                MyBase.Tables.Add(New Capacitor_Voltage_MasterDataTable(ds.Tables("Capacitor Voltage Master")))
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
            ' With no inline schema the XML is read against this instance's existing typed schema,
            ' and InitVars refreshes the cached references afterwards.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream; without it the reader would start at the end of the written schema
        ' and find nothing.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType on a missing table gives Nothing, which the check below guards against before the
        ' column fields are touched.
        Me.tableCapacitor_Voltage_Master = CType(MyBase.Tables("Capacitor Voltage Master"), Capacitor_Voltage_MasterDataTable)
        If (initTable = True) Then
            If (Not (Me.tableCapacitor_Voltage_Master) Is Nothing) Then
                Me.tableCapacitor_Voltage_Master.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitClass()
        Me.DataSetName = "VoltageDataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://www.tempuri.org/VoltageDataSet1.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCapacitor_Voltage_Master = New Capacitor_Voltage_MasterDataTable()
        MyBase.Tables.Add(Me.tableCapacitor_Voltage_Master)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function ShouldSerializeCapacitor_Voltage_Master() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As New VoltageDataSet1()
        Dim type As New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable())
        Dim any As New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Return type
    End Function

    ''' <summary>
    ''' Signature for the four typed row events raised by the table.
    ''' </summary>
    Public Delegate Sub Capacitor_Voltage_MasterRowChangeEventHandler(ByVal sender As Object, ByVal e As Capacitor_Voltage_MasterRowChangeEvent)

    ''' <summary>
    ''' Typed table: Voltage is an integer column that allows nulls, and ID is an auto-incrementing,
    ''' non-null, unique primary key.
    ''' </summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProvider("GetTypedTableSchema")> _
    Public Class Capacitor_Voltage_MasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are set by InitClass for a new table and by InitVars for tables built
        ''' elsewhere; the typed row properties read through them.
        ''' </summary>
        Private columnVoltage As Global.System.Data.DataColumn

        Private columnID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Capacitor Voltage Master"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source overrides its
            ' DataSet's value, so the others still follow the owning set.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString.
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property VoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVoltage
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Capacitor_Voltage_MasterRow
            Get
                Return CType(Me.Rows(index), Capacitor_Voltage_MasterRow)
            End Get
        End Property

        Public Event Capacitor_Voltage_MasterRowChanging As Capacitor_Voltage_MasterRowChangeEventHandler

        Public Event Capacitor_Voltage_MasterRowChanged As Capacitor_Voltage_MasterRowChangeEventHandler

        Public Event Capacitor_Voltage_MasterRowDeleting As Capacitor_Voltage_MasterRowChangeEventHandler

        Public Event Capacitor_Voltage_MasterRowDeleted As Capacitor_Voltage_MasterRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Overloads Sub AddCapacitor_Voltage_MasterRow(ByVal row As Capacitor_Voltage_MasterRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Overloads Function AddCapacitor_Voltage_MasterRow(ByVal Voltage As Integer) As Capacitor_Voltage_MasterRow
            Dim rowCapacitor_Voltage_MasterRow As Capacitor_Voltage_MasterRow = CType(Me.NewRow(), Capacitor_Voltage_MasterRow)
            Dim columnValuesArray() As Object = New Object() {Voltage, Nothing}
            rowCapacitor_Voltage_MasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCapacitor_Voltage_MasterRow)
            Return rowCapacitor_Voltage_MasterRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Function FindByID(ByVal ID As Integer) As Capacitor_Voltage_MasterRow
            Return CType(Me.Rows.Find(New Object() {ID}), Capacitor_Voltage_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Capacitor_Voltage_MasterDataTable = CType(MyBase.Clone(), Capacitor_Voltage_MasterDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Capacitor_Voltage_MasterDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Friend Sub InitVars()
            Me.columnVoltage = MyBase.Columns("Voltage")
            Me.columnID = MyBase.Columns("ID")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Private Sub InitClass()
            Me.columnVoltage = New Global.System.Data.DataColumn("Voltage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVoltage)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, True))
            ' ID values are generated automatically, must not be null and must be unique; Voltage
            ' keeps its defaults and so accepts DBNull.
            Me.columnID.AutoIncrement = True
            Me.columnID.AllowDBNull = False
            Me.columnID.Unique = True
            ' Records the typed class and member names as extended properties, which are stored
            ' with the table's schema.
            Me.ExtendedProperties.Add("Generator_RowClassName", "Capacitor_Voltage_MasterRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "Capacitor_Voltage_MasterRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "Capacitor_Voltage_MasterRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "Capacitor_Voltage_MasterDataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "Capacitor_Voltage_Master")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tableCapacitor_Voltage_Master")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Function NewCapacitor_Voltage_MasterRow() As Capacitor_Voltage_MasterRow
            Return CType(Me.NewRow(), Capacitor_Voltage_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Capacitor_Voltage_MasterRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Capacitor_Voltage_MasterRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, then the typed event wraps the same row and action; the
            ' three handlers below follow the same order.
            MyBase.OnRowChanged(e)
            RaiseEvent Capacitor_Voltage_MasterRowChanged(Me, New Capacitor_Voltage_MasterRowChangeEvent(CType(e.Row, Capacitor_Voltage_MasterRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Capacitor_Voltage_MasterRowChanging(Me, New Capacitor_Voltage_MasterRowChangeEvent(CType(e.Row, Capacitor_Voltage_MasterRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Capacitor_Voltage_MasterRowDeleted(Me, New Capacitor_Voltage_MasterRowChangeEvent(CType(e.Row, Capacitor_Voltage_MasterRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Capacitor_Voltage_MasterRowDeleting(Me, New Capacitor_Voltage_MasterRowChangeEvent(CType(e.Row, Capacitor_Voltage_MasterRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub RemoveCapacitor_Voltage_MasterRow(ByVal row As Capacitor_Voltage_MasterRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As New VoltageDataSet1()
            xs.Add(ds.GetSchemaSerializable())
            Dim any1 As New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes this wildcard optional and
            ' unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' This wildcard must appear exactly once, since MaxOccurs keeps its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Capacitor_Voltage_MasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class Capacitor_Voltage_MasterRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Owning table, cached once in the constructor so each property read avoids casting Table
        ''' again.
        ''' </summary>
        Private tableCapacitor_Voltage_Master As Capacitor_Voltage_MasterDataTable

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCapacitor_Voltage_Master = CType(Me.Table, Capacitor_Voltage_MasterDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Property Voltage() As Integer
            Get
                ' A DBNull Voltage cannot be cast to Integer; the InvalidCastException is rethrown
                ' as a StrongTypingException naming the column, so callers should check
                ' IsVoltageNull first.
                Try
                    Return CType(Me(Me.tableCapacitor_Voltage_Master.VoltageColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Voltage' in table 'Capacitor Voltage Master' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCapacitor_Voltage_Master.VoltageColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Property ID() As Integer
            Get
                ' ID does not allow nulls, so no DBNull handling is wrapped around this cast.
                Return CType(Me(Me.tableCapacitor_Voltage_Master.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableCapacitor_Voltage_Master.IDColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Function IsVoltageNull() As Boolean
            ' Checks for DBNull in Voltage; use this before reading the Voltage property.
            Return Me.IsNull(Me.tableCapacitor_Voltage_Master.VoltageColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub SetVoltageNull()
            ' Stores DBNull, which the Voltage column allows; reading Voltage afterwards throws
            ' until a value is set.
            Me(Me.tableCapacitor_Voltage_Master.VoltageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCode("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class Capacitor_Voltage_MasterRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Capacitor_Voltage_MasterRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public Sub New(ByVal row As Capacitor_Voltage_MasterRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Row() As Capacitor_Voltage_MasterRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCode()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
