' Holds one table of graph settings in memory: an integer key GID that numbers itself, plus five
' string columns of at most 50 characters. GraphSetup builds the table in InitClass and keeps it
' in a field. InitVars reads that field again from Tables after cloning, deserialization, XML
' reads, or removal of a table from the collection. The nested table class offers typed columns,
' row creation, lookup by key and four typed row events. The nested row class reads and writes its
' columns through the DataColumn fields held by the table. SchemaSerializationMode decides whether
' serialization carries the full schema with the data or relies on the schema the constructor
' builds.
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
 Global.System.Xml.Serialization.XmlRootAttribute("GraphSetup"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class GraphSetup
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Reference to the table named "tblGraphSetup", set by InitClass and refreshed by InitVars
    ''' from the Tables collection; it becomes Nothing when no table of that name is present after a
    ''' load or a removal.
    ''' </summary>
    Private tabletblGraphSetup As tblGraphSetupDataTable
    
    ''' <summary>
    ''' Kept in this field rather than in the base class; InitClass sets it to IncludeSchema as
    ''' well, and Clone copies it to the clone.
    ''' </summary>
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
    
    ''' <summary>
    ''' Deserialization constructor with two paths: a binary stream already carries the tables, so
    ''' only the field is rebound; otherwise the schema text stored under "XmlSchema" is rebuilt
    ''' before GetSerializationData restores the rows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing false stops the base constructor from building the schema itself, which leaves
        ' that work to the branches below.
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' In IncludeSchema mode the schema is read into a scratch DataSet first, so that the table
        ' added to Me is the typed tblGraphSetupDataTable rather than the plain DataTable that
        ' ReadXmlSchema would create.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the schema has no such table, nothing typed is added, and the field bound by
            ' InitVars below stays Nothing.
            If (Not (ds.Tables("tblGraphSetup")) Is Nothing) Then
                MyBase.Tables.Add(New tblGraphSetupDataTable(ds.Tables("tblGraphSetup")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies the scratch columns and constraints into
            ' the typed table, which starts empty, along with DataSet-level settings the lines
            ' above did not set.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs only after Merge has created the columns, so the table's InitVars finds every
            ' column by name.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Restores the row data, which needs the schema built above to exist first.
        Me.GetSerializationData(info, context)
        ' SchemaChanged reacts only to removals, so attaching it after the schema work keeps the
        ' later field refreshes in step with the collection.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the table; it returns Nothing when the loaded schema had no table named
    ''' "tblGraphSetup".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblGraphSetup() As tblGraphSetupDataTable
        Get
            Return Me.tabletblGraphSetup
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
    
    ''' <summary>
    ''' Shadows only to hide the collection from designer serialization; it returns the base
    ''' collection unchanged, as Relations below does too.
    ''' </summary>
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
    
    ''' <summary>
    ''' The base DataSet calls this override when a derived instance needs its fixed schema built;
    ''' it runs the same InitClass as the public constructor.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' MyBase.Clone copies the schema into a new GraphSetup. InitVars then points the clone's
    ''' fields at the clone's own table and columns, and the mode is copied from its private field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As GraphSetup = CType(MyBase.Clone,GraphSetup)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning false here and in ShouldSerializeRelations keeps designers from persisting the
    ''' collections, since InitClass recreates them.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads this DataSet from XML through IXmlSerializable. In IncludeSchema mode it rebuilds the
    ''' typed table from the XML the same way the deserialization constructor does; otherwise it
    ''' reads into the existing schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Clears the existing tables first, so that the typed table added below does not clash
            ' by name with the one InitClass created.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblGraphSetup")) Is Nothing) Then
                MyBase.Tables.Add(New tblGraphSetupDataTable(ds.Tables("tblGraphSetup")))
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
            ' Reads data into the table that the constructor already built, then rebinds the
            ' fields in case ReadXml changed the schema.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Writes the schema into memory and parses it back as an XmlSchema object for the XML
    ''' serializer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream; without it the reader would start after the written schema and find
        ' no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' Shorthand for InitVars(True): rebinds the table field and also the table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType gives Nothing when no table has this name, but throws InvalidCastException if the
        ' table found is a plain DataTable.
        Me.tabletblGraphSetup = CType(MyBase.Tables("tblGraphSetup"),tblGraphSetupDataTable)
        ' False skips rebinding the column fields, for callers whose table has already bound them
        ' itself.
        If (initTable = true) Then
            If (Not (Me.tabletblGraphSetup) Is Nothing) Then
                Me.tabletblGraphSetup.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the DataSet-level identity used in the XML schema, then creates the single typed table.
    ''' The field is assigned before Add, so it and the collection hold the same instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "GraphSetup"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/GraphSetup.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblGraphSetup = New tblGraphSetupDataTable
        MyBase.Tables.Add(Me.tabletblGraphSetup)
    End Sub
    
    ''' <summary>
    ''' Returns false so designers do not persist the tblGraphSetup property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetblGraphSetup() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Only Remove actions trigger InitVars. Removing "tblGraphSetup" therefore leaves the field
    ''' Nothing instead of pointing at a table that is no longer in the collection.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Called by XML serialization through XmlSchemaProviderAttribute. It adds this DataSet's full
    ''' schema to xs and returns a type whose content is any element in the DataSet's namespace; a
    ''' temporary GraphSetup supplies the schema and namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As GraphSetup = New GraphSetup
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' Signature shared by the four row events, whose argument carries the typed row and its
    ''' DataRowAction.
    ''' </summary>
    Public Delegate Sub tblGraphSetupRowChangeEventHandler(ByVal sender As Object, ByVal e As tblGraphSetupRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class tblGraphSetupDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields; if one is Nothing, the row accessor that uses it fails.
        ''' </summary>
        Private columnGID As Global.System.Data.DataColumn
        
        Private columnGraphName As Global.System.Data.DataColumn
        
        Private columnXAxisType As Global.System.Data.DataColumn
        
        Private columnYAxisType As Global.System.Data.DataColumn
        
        Private columnXValue As Global.System.Data.DataColumn
        
        Private columnYValue As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the table name before InitClass and builds the columns between BeginInit and
        ''' EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblGraphSetup"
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
            ' Locales are compared by their string names, not by reference.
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
        ''' The base constructor restores the columns from the stream, and InitVars then binds the
        ''' fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GraphNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XAxisTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXAxisType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YAxisTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYAxisType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property YValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYValue
            End Get
        End Property
        
        ''' <summary>
        ''' Rows.Count, which still counts rows marked Deleted until changes are accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at index to the typed row; an index outside the range throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblGraphSetupRow
            Get
                Return CType(Me.Rows(index),tblGraphSetupRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised from the OnRow overrides below, after the base handlers
        ''' have run.
        ''' </summary>
        Public Event tblGraphSetupRowChanging As tblGraphSetupRowChangeEventHandler
        
        Public Event tblGraphSetupRowChanged As tblGraphSetupRowChangeEventHandler
        
        Public Event tblGraphSetupRowDeleting As tblGraphSetupRowChangeEventHandler
        
        Public Event tblGraphSetupRowDeleted As tblGraphSetupRowChangeEventHandler
        
        ''' <summary>
        ''' The row must be detached and created by this table, for example by NewtblGraphSetupRow;
        ''' Rows.Add throws for a row that already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblGraphSetupRow(ByVal row As tblGraphSetupRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates and adds a row in one call. The Nothing in the first slot leaves GID at its
        ''' value from the auto-increment column, so with the default seed 0 and step 1 two calls on
        ''' a new table give GID 0 and then 1. A string longer than 50 characters throws on
        ''' assignment.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblGraphSetupRow(ByVal GraphName As String, ByVal XAxisType As String, ByVal YAxisType As String, ByVal XValue As String, ByVal YValue As String) As tblGraphSetupRow
            Dim rowtblGraphSetupRow As tblGraphSetupRow = CType(Me.NewRow,tblGraphSetupRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, GraphName, XAxisType, YAxisType, XValue, YValue}
            rowtblGraphSetupRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblGraphSetupRow)
            Return rowtblGraphSetupRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByGID(ByVal GID As Integer) As tblGraphSetupRow
            Return CType(Me.Rows.Find(New Object() {GID}),tblGraphSetupRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the rows as DataRow objects; a For Each with a typed loop variable casts each
        ''' one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars points the clone's typed column fields at the clone's own columns, so its rows
        ''' never read the source table's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblGraphSetupDataTable = CType(MyBase.Clone,tblGraphSetupDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base Clone and Copy create this typed class rather than a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblGraphSetupDataTable
        End Function
        
        ''' <summary>
        ''' Looks up each column by name; a missing name leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnGID = MyBase.Columns("GID")
            Me.columnGraphName = MyBase.Columns("GraphName")
            Me.columnXAxisType = MyBase.Columns("XAxisType")
            Me.columnYAxisType = MyBase.Columns("YAxisType")
            Me.columnXValue = MyBase.Columns("XValue")
            Me.columnYValue = MyBase.Columns("YValue")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnGID = New Global.System.Data.DataColumn("GID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGID)
            Me.columnGraphName = New Global.System.Data.DataColumn("GraphName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGraphName)
            Me.columnXAxisType = New Global.System.Data.DataColumn("XAxisType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXAxisType)
            Me.columnYAxisType = New Global.System.Data.DataColumn("YAxisType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAxisType)
            Me.columnXValue = New Global.System.Data.DataColumn("XValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXValue)
            Me.columnYValue = New Global.System.Data.DataColumn("YValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYValue)
            ' The true argument makes this unique constraint the primary key on GID, which
            ' FindByGID needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnGID}, true))
            ' With AutoIncrement on and nulls disallowed, new rows get a key without the caller
            ' supplying one.
            Me.columnGID.AutoIncrement = true
            Me.columnGID.AllowDBNull = false
            Me.columnGID.Unique = true
            ' MaxLength of 50 on each string column rejects longer values when they are assigned.
            Me.columnGraphName.MaxLength = 50
            Me.columnXAxisType.MaxLength = 50
            Me.columnYAxisType.MaxLength = 50
            Me.columnXValue.MaxLength = 50
            Me.columnYValue.MaxLength = 50
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row; it joins the table only through AddtblGraphSetupRow(row)
        ''' or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblGraphSetupRow() As tblGraphSetupRow
            Return CType(Me.NewRow,tblGraphSetupRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblGraphSetupRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblGraphSetupRow)
        End Function
        
        ''' <summary>
        ''' Runs base processing first, then raises the typed event only when a handler is attached,
        ''' checked through the event's hidden backing field. The three overrides below follow the
        ''' same pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblGraphSetupRowChangedEvent) Is Nothing) Then
                RaiseEvent tblGraphSetupRowChanged(Me, New tblGraphSetupRowChangeEvent(CType(e.Row,tblGraphSetupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblGraphSetupRowChangingEvent) Is Nothing) Then
                RaiseEvent tblGraphSetupRowChanging(Me, New tblGraphSetupRowChangeEvent(CType(e.Row,tblGraphSetupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblGraphSetupRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblGraphSetupRowDeleted(Me, New tblGraphSetupRowChangeEvent(CType(e.Row,tblGraphSetupRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblGraphSetupRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblGraphSetupRowDeleting(Me, New tblGraphSetupRowChangeEvent(CType(e.Row,tblGraphSetupRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the row out of the collection at once instead of marking it Deleted, so Count and
        ''' later change lists no longer include it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblGraphSetupRow(ByVal row As tblGraphSetupRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for the table alone. It describes zero or more lax elements from the XML
        ''' Schema namespace, followed by one diffgram element, plus fixed attributes that give the
        ''' DataSet namespace and this table's type name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As GraphSetup = New GraphSetup
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded number of occurrences.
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
            attribute2.FixedValue = "tblGraphSetupDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblGraphSetupRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning table, kept so that each accessor can reach its column field without a cast.
        ''' </summary>
        Private tabletblGraphSetup As tblGraphSetupDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by the base constructor here, and NewRowFromBuilder ensures
            ' it is a tblGraphSetupDataTable.
            Me.tabletblGraphSetup = CType(Me.Table,tblGraphSetupDataTable)
        End Sub
        
        ''' <summary>
        ''' Cast directly without a DBNull guard, because GID disallows nulls; reading it from a row
        ''' marked Deleted still throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GID() As Integer
            Get
                Return CType(Me(Me.tabletblGraphSetup.GIDColumn),Integer)
            End Get
            Set
                Me(Me.tabletblGraphSetup.GIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull value fails the cast to String and is rethrown as StrongTypingException; call
        ''' IsGraphNameNull first when the column may be empty. The other string properties below
        ''' behave the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GraphName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblGraphSetup.GraphNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GraphName' in table 'tblGraphSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblGraphSetup.GraphNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as GraphName, for the XAxisType column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XAxisType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblGraphSetup.XAxisTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XAxisType' in table 'tblGraphSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblGraphSetup.XAxisTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as GraphName, for the YAxisType column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YAxisType() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblGraphSetup.YAxisTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YAxisType' in table 'tblGraphSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblGraphSetup.YAxisTypeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as GraphName, for the XValue column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblGraphSetup.XValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'XValue' in table 'tblGraphSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblGraphSetup.XValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same DBNull handling as GraphName, for the YValue column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property YValue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblGraphSetup.YValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'YValue' in table 'tblGraphSetup' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblGraphSetup.YValueColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guard for the GraphName getter, which throws on DBNull; each string column has a
        ''' matching Is...Null and Set...Null pair below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGraphNameNull() As Boolean
            Return Me.IsNull(Me.tabletblGraphSetup.GraphNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull explicitly, which the string property setter cannot do with a String
        ''' argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGraphNameNull()
            Me(Me.tabletblGraphSetup.GraphNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXAxisTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblGraphSetup.XAxisTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXAxisTypeNull()
            Me(Me.tabletblGraphSetup.XAxisTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYAxisTypeNull() As Boolean
            Return Me.IsNull(Me.tabletblGraphSetup.YAxisTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYAxisTypeNull()
            Me(Me.tabletblGraphSetup.YAxisTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXValueNull() As Boolean
            Return Me.IsNull(Me.tabletblGraphSetup.XValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXValueNull()
            Me(Me.tabletblGraphSetup.XValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsYValueNull() As Boolean
            Return Me.IsNull(Me.tabletblGraphSetup.YValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetYValueNull()
            Me(Me.tabletblGraphSetup.YValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblGraphSetupRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblGraphSetupRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Stores the row and action unchanged; the OnRow overrides pass e.Row cast to the typed
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As tblGraphSetupRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As tblGraphSetupRow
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
