'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("IxriVelDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class IxriVelDataSet
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed reference to the table named "qryESRvsFREQsrc" in MyBase.Tables. InitClass creates it
    ''' and InitVars re-reads it by name. It is therefore Nothing whenever no table of that name is
    ''' present, for example after the table has been removed or when a loaded schema does not
    ''' contain it.
    ''' </summary>
    Private tableqryESRvsFREQsrc As qryESRvsFREQsrcDataTable
    
    ''' <summary>
    ''' Plays the same role for "qryOutputsrc". This field and the table held in the collection must
    ''' stay the same object. That is why every path that replaces tables ends by calling InitVars:
    ''' deserialization, ReadXmlSerializable, Clone and a removal seen by SchemaChanged.
    ''' </summary>
    Private tableqryOutputsrc As qryOutputsrcDataTable
    
    ''' <summary>
    ''' Plays the same role for "qryS11pnumSRC". Like the other two table fields, it is only written
    ''' by InitClass and InitVars, so the typed property below reflects whatever the collection held
    ''' at the last re-bind.
    ''' </summary>
    Private tableqryS11pnumSRC As qryS11pnumSRCDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property, starting at
    ''' IncludeSchema. InitClass sets it again, and Clone copies it by hand because a new instance
    ''' would otherwise start from IncludeSchema.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    ''' <summary>
    ''' Builds the fixed schema. InitClass runs between BeginInit and EndInit, so the three tables
    ''' are added as one initialization batch. The handler is attached only after the tables exist.
    ''' From then on, any removal from Tables or Relations re-runs InitVars so that the typed fields
    ''' follow the collections.
    ''' </summary>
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
    ''' Deserialization constructor. Passing False to the base keeps it from constructing the schema
    ''' on its own, so this constructor decides how the schema returns. In the binary format the
    ''' tables are already restored and only the typed fields are re-bound. Otherwise the schema
    ''' text is parsed, and the row data follows through GetSerializationData.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        ' Binary path. InitVars(False) skips each table's own InitVars, because each typed table's
        ' serialization constructor below already calls it. The handlers are then attached and the
        ' method returns before any XML schema work.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema travels as a single XML string under the key "XmlSchema". It is read before
        ' the mode check because both branches below need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first parsed into a separate plain DataSet and moved
        ' across table by table. With any other mode it is read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each known table name is turned into its typed class before Merge runs. The copy
            ' constructor carries only table-level settings, not columns, and Merge adds the
            ' columns. If the typed table were not added first, Merge with MissingSchemaAction.Add
            ' would create a plain DataTable under that name, and the CType in InitVars would then
            ' throw. A name absent from the schema is skipped, which leaves its field Nothing.
            If (Not (ds.Tables("qryESRvsFREQsrc")) Is Nothing) Then
                MyBase.Tables.Add(New qryESRvsFREQsrcDataTable(ds.Tables("qryESRvsFREQsrc")))
            End If
            If (Not (ds.Tables("qryOutputsrc")) Is Nothing) Then
                MyBase.Tables.Add(New qryOutputsrcDataTable(ds.Tables("qryOutputsrc")))
            End If
            If (Not (ds.Tables("qryS11pnumSRC")) Is Nothing) Then
                MyBase.Tables.Add(New qryS11pnumSRCDataTable(ds.Tables("qryS11pnumSRC")))
            End If
            ' Dataset-level settings are taken from the parsed schema, replacing those InitClass
            ' would have set. They are applied before Merge runs.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' preserveChanges is False and MissingSchemaAction.Add is used, so any table or column
            ' that exists in the parsed schema but not here is added. The parsed DataSet has only
            ' read a schema, so only structure is merged at this point.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Re-binds the three table fields and, through InitVars(True), each table's column
            ' fields to the objects Merge has just filled in.
            Me.InitVars
        Else
            ' Without an inline schema, the schema text is read directly into this instance rather
            ' than through a temporary DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data from info. It runs after the schema steps because rows can only be
        ' placed into tables and columns that already exist.
        Me.GetSerializationData(info, context)
        ' Handlers are attached only after loading, so the table additions above never reach
        ' SchemaChanged, which in any case reacts only to removals.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    ''' <summary>
    ''' Typed access to the "qryESRvsFREQsrc" table. It returns the field kept by InitClass and
    ''' InitVars, so it is Nothing when no table of that name is present. It is hidden from the
    ''' property browser, and designer serialization writes the table's contents rather than the
    ''' reference.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryESRvsFREQsrc() As qryESRvsFREQsrcDataTable
        Get
            Return Me.tableqryESRvsFREQsrc
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the "qryOutputsrc" table, with the same rules: the value comes from the
    ''' field re-bound by InitVars and can be Nothing after a removal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryOutputsrc() As qryOutputsrcDataTable
        Get
            Return Me.tableqryOutputsrc
        End Get
    End Property
    
    ''' <summary>
    ''' Typed access to the "qryS11pnumSRC" table, with the same rules as the other two table
    ''' properties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryS11pnumSRC() As qryS11pnumSRCDataTable
        Get
            Return Me.tableqryS11pnumSRC
        End Get
    End Property
    
    ''' <summary>
    ''' Stores the mode in the private field instead of the base, so the value chosen here is what
    ''' serialization reads through this overridable property when deciding whether to write the
    ''' schema alongside the data. The default is IncludeSchema.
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
    ''' Shadows the base property only to hide it from designer serialization. It returns the same
    ''' collection, so adding or removing through it still raises CollectionChanged and reaches
    ''' SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    ''' <summary>
    ''' Same treatment for Relations. InitClass defines no relations, but a removal from this
    ''' collection still triggers InitVars through SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    ''' <summary>
    ''' Rebuilds the fixed three-table schema the same way the public constructor does, inside
    ''' BeginInit and EndInit. Unlike that constructor, it attaches no SchemaChanged handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    ''' <summary>
    ''' The base clone copies the structure into a new instance of this class. InitVars then
    ''' re-reads the typed table and column fields from the copy's own collections, so the typed
    ''' properties refer to tables the copy actually holds.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As IxriVelDataSet = CType(MyBase.Clone,IxriVelDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Tables collection. InitClass
    ''' recreates the typed tables instead.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Relations collection, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Reads XML written for this type. DetermineSchemaSerializationMode inspects the reader to see
    ''' whether the schema is inline. With IncludeSchema, Reset first empties this instance. The XML
    ''' is then read into a plain DataSet and moved over with the same sequence as the
    ''' deserialization constructor: add typed tables by name, copy dataset settings, Merge, then
    ''' InitVars.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ' Unlike the constructor, which parses only a schema, this reads schema and rows
            ' together, so the Merge below carries data as well as structure.
            ds.ReadXml(reader)
            If (Not (ds.Tables("qryESRvsFREQsrc")) Is Nothing) Then
                MyBase.Tables.Add(New qryESRvsFREQsrcDataTable(ds.Tables("qryESRvsFREQsrc")))
            End If
            If (Not (ds.Tables("qryOutputsrc")) Is Nothing) Then
                MyBase.Tables.Add(New qryOutputsrcDataTable(ds.Tables("qryOutputsrc")))
            End If
            If (Not (ds.Tables("qryS11pnumSRC")) Is Nothing) Then
                MyBase.Tables.Add(New qryS11pnumSRCDataTable(ds.Tables("qryS11pnumSRC")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The rows read into ds land in the typed tables added just above. Any extra tables or
            ' columns found in the XML are added because of MissingSchemaAction.Add.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' Returns this dataset's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. GetTypedDataSetSchema and each table's GetTypedTableSchema add this result to their
    ''' schema set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream, which writing left at its end. Without this, XmlSchema.Read would
        ' start at the end and find no schema to read.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    ''' <summary>
    ''' The default overload re-binds both the table fields and each table's column fields.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    ''' <summary>
    ''' Looks each table up by its fixed name and casts it to its typed class. A missing name yields
    ''' Nothing, and that table's own InitVars is skipped. A table with that name that is not of the
    ''' typed class makes the CType throw InvalidCastException. Passing False skips the column
    ''' re-bind; the binary deserialization path uses this.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableqryESRvsFREQsrc = CType(MyBase.Tables("qryESRvsFREQsrc"),qryESRvsFREQsrcDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryESRvsFREQsrc) Is Nothing) Then
                Me.tableqryESRvsFREQsrc.InitVars
            End If
        End If
        Me.tableqryOutputsrc = CType(MyBase.Tables("qryOutputsrc"),qryOutputsrcDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryOutputsrc) Is Nothing) Then
                Me.tableqryOutputsrc.InitVars
            End If
        End If
        Me.tableqryS11pnumSRC = CType(MyBase.Tables("qryS11pnumSRC"),qryS11pnumSRCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryS11pnumSRC) Is Nothing) Then
                Me.tableqryS11pnumSRC.InitVars
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Sets the fixed dataset name, prefix, namespace and modes, then creates the three tables in a
    ''' fixed order. Each typed table's constructor builds its own columns. The namespace set here
    ''' is the one both schema methods report through ds.Namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "IxriVelDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/IxriVelDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableqryESRvsFREQsrc = New qryESRvsFREQsrcDataTable
        MyBase.Tables.Add(Me.tableqryESRvsFREQsrc)
        Me.tableqryOutputsrc = New qryOutputsrcDataTable
        MyBase.Tables.Add(Me.tableqryOutputsrc)
        Me.tableqryS11pnumSRC = New qryS11pnumSRCDataTable
        MyBase.Tables.Add(Me.tableqryS11pnumSRC)
    End Sub
    
    ''' <summary>
    ''' Designer serialization looks for a method named ShouldSerialize followed by the property
    ''' name. Returning False stops it from writing the qryESRvsFREQsrc property, whose table
    ''' InitClass recreates.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqryESRvsFREQsrc() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same convention for the qryOutputsrc property; returning False means the designer never
    ''' writes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqryOutputsrc() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Same convention for the qryS11pnumSRC property; returning False means the designer never
    ''' writes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqryS11pnumSRC() As Boolean
        Return false
    End Function
    
    ''' <summary>
    ''' Handles CollectionChanged for both Tables and Relations. Only Remove triggers a re-bind:
    ''' after a table is removed, InitVars sets its field to Nothing, so the typed property stops
    ''' returning a table that is no longer in the collection. Add and Refresh actions are ignored.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    ''' <summary>
    ''' XmlSchemaProviderAttribute on this class names this method, so XML serialization calls it
    ''' for the type's schema. It creates a new instance only to obtain its schema and adds that
    ''' schema to xs. It then returns a complex type whose single sequence allows any element from
    ''' this dataset's namespace.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As IxriVelDataSet = New IxriVelDataSet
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
    ''' Handler signature for the four typed row events of qryESRvsFREQsrcDataTable. The argument
    ''' carries the row already cast to qryESRvsFREQsrcRow.
    ''' </summary>
    Public Delegate Sub qryESRvsFREQsrcRowChangeEventHandler(ByVal sender As Object, ByVal e As qryESRvsFREQsrcRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed row events of qryOutputsrcDataTable, with the row already
    ''' cast to qryOutputsrcRow.
    ''' </summary>
    Public Delegate Sub qryOutputsrcRowChangeEventHandler(ByVal sender As Object, ByVal e As qryOutputsrcRowChangeEvent)
    
    ''' <summary>
    ''' Handler signature for the typed row events of qryS11pnumSRCDataTable, with the row already
    ''' cast to qryS11pnumSRCRow.
    ''' </summary>
    Public Delegate Sub qryS11pnumSRCRowChangeEventHandler(ByVal sender As Object, ByVal e As qryS11pnumSRCRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class qryESRvsFREQsrcDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column objects. InitClass creates them and InitVars re-reads them by name, and
        ''' every typed row property reads and writes through them. Any one becomes Nothing if the
        ''' table's schema no longer has that column name, and the row property for it then fails.
        ''' </summary>
        Private columnPart_Number As Global.System.Data.DataColumn
        
        Private columnFreq As Global.System.Data.DataColumn
        
        Private columnESR As Global.System.Data.DataColumn
        
        Private columnQ As Global.System.Data.DataColumn
        
        Private columnCap As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Used by the dataset's InitClass and by CreateInstance. It sets the fixed table name and
        ''' builds the five columns between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryESRvsFREQsrc"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from a table parsed elsewhere but creates no columns,
        ''' because the caller's Merge supplies them. The source must belong to a DataSet, since
        ''' each comparison reads table.DataSet. CaseSensitive, Locale and Namespace are copied only
        ''' when they differ from the source dataset's values, so matching values stay inherited
        ''' from whichever dataset this table joins.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names, so two culture objects with the same name count
            ' as equal and nothing is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, unlike the three settings
            ' above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Serialization constructor. The base restores columns and rows, and InitVars then binds
        ''' the cached column fields by name to the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The Part Number column; its name contains a space, which is why the property and field
        ''' use Part_Number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Part_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPart_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FreqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ESRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCap
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, which is 0 for an empty table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row by position. The cast always holds because NewRowFromBuilder creates every row
        ''' of this table as qryESRvsFREQsrcRow. An index outside 0 to Count minus 1 makes the Rows
        ''' collection throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qryESRvsFREQsrcRow
            Get
                Return CType(Me.Rows(index),qryESRvsFREQsrcRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised by the On overrides below. They fire after the matching
        ''' base DataTable event, and only when at least one handler is attached.
        ''' </summary>
        Public Event qryESRvsFREQsrcRowChanging As qryESRvsFREQsrcRowChangeEventHandler
        
        Public Event qryESRvsFREQsrcRowChanged As qryESRvsFREQsrcRowChangeEventHandler
        
        Public Event qryESRvsFREQsrcRowDeleting As qryESRvsFREQsrcRowChangeEventHandler
        
        Public Event qryESRvsFREQsrcRowDeleted As qryESRvsFREQsrcRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row obtained from NewqryESRvsFREQsrcRow. Rows.Add rejects a row that already
        ''' belongs to this or another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqryESRvsFREQsrcRow(ByVal row As qryESRvsFREQsrcRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are placed by position, so the argument order must match the column order from
        ''' InitClass: Part Number, Freq, ESR, Q, Cap. For example, ("A1", 10, 0.5, 20, 100) gives
        ''' Part_Number "A1", Freq 10, ESR 0.5, Q 20 and Cap 100. If assigning ItemArray throws, for
        ''' example for a Part_Number over 255 characters, Rows.Add is never reached and the table
        ''' is unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqryESRvsFREQsrcRow(ByVal Part_Number As String, ByVal Freq As Single, ByVal ESR As Single, ByVal Q As Single, ByVal Cap As Single) As qryESRvsFREQsrcRow
            Dim rowqryESRvsFREQsrcRow As qryESRvsFREQsrcRow = CType(Me.NewRow,qryESRvsFREQsrcRow)
            rowqryESRvsFREQsrcRow.ItemArray = New Object() {Part_Number, Freq, ESR, Q, Cap}
            Me.Rows.Add(rowqryESRvsFREQsrcRow)
            Return rowqryESRvsFREQsrcRow
        End Function
        
        ''' <summary>
        ''' Enumerates the same rows as Rows. Each item is a qryESRvsFREQsrcRow, so a For Each loop
        ''' can declare that type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base clone copies the structure through CreateInstance. InitVars then binds the
        ''' copy's column fields to the copy's own columns, not this table's.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qryESRvsFREQsrcDataTable = CType(MyBase.Clone,qryESRvsFREQsrcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Gives the base DataTable an instance of this class whenever it needs a new table of the
        ''' same kind, so clones and copies stay typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qryESRvsFREQsrcDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds by column name. A missing name leaves the field Nothing rather than raising an
        ''' error at this point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPart_Number = Me.Columns("Part Number")
            Me.columnFreq = Me.Columns("Freq")
            Me.columnESR = Me.Columns("ESR")
            Me.columnQ = Me.Columns("Q")
            Me.columnCap = Me.Columns("Cap")
        End Sub
        
        ''' <summary>
        ''' Creates the five columns in the fixed order that AddqryESRvsFREQsrcRow relies on. The
        ''' extended properties on "Part Number" record the identifier names used for it in the row
        ''' and table classes, because the column name contains a space. MaxLength is set last;
        ''' assigning a longer string to that column throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPart_Number = New Global.System.Data.DataColumn("Part Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Part_Number")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Part_NumberColumn")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPart_Number")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_UserColumnName", "Part Number")
            Me.Columns.Add(Me.columnPart_Number)
            Me.columnFreq = New Global.System.Data.DataColumn("Freq", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFreq)
            Me.columnESR = New Global.System.Data.DataColumn("ESR", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnESR)
            Me.columnQ = New Global.System.Data.DataColumn("Q", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQ)
            Me.columnCap = New Global.System.Data.DataColumn("Cap", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCap)
            Me.columnPart_Number.MaxLength = 255
        End Sub
        
        ''' <summary>
        ''' Creates a detached typed row with this table's columns. It joins the table only through
        ''' AddqryESRvsFREQsrcRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqryESRvsFREQsrcRow() As qryESRvsFREQsrcRow
            Return CType(Me.NewRow,qryESRvsFREQsrcRow)
        End Function
        
        ''' <summary>
        ''' Every row the base DataTable creates comes through here. This is why the casts in Item,
        ''' NewqryESRvsFREQsrcRow and the On overrides always succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryESRvsFREQsrcRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports qryESRvsFREQsrcRow to the base as the row class of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryESRvsFREQsrcRow)
        End Function
        
        ''' <summary>
        ''' The base runs first, so plain RowChanged handlers see the change before the typed event.
        ''' The backing delegate is checked so that no argument object is built when nobody has
        ''' subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.qryESRvsFREQsrcRowChangedEvent) Is Nothing) Then
                RaiseEvent qryESRvsFREQsrcRowChanged(Me, New qryESRvsFREQsrcRowChangeEvent(CType(e.Row,qryESRvsFREQsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is applied. e.Action tells typed handlers which kind of change is
        ''' pending.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.qryESRvsFREQsrcRowChangingEvent) Is Nothing) Then
                RaiseEvent qryESRvsFREQsrcRowChanging(Me, New qryESRvsFREQsrcRowChangeEvent(CType(e.Row,qryESRvsFREQsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after deletion. For a row that had been loaded or accepted, RowState is now
        ''' Deleted, and reading its current values through the typed properties throws
        ''' DeletedRowInaccessibleException. OnRowDeleting is where the values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.qryESRvsFREQsrcRowDeletedEvent) Is Nothing) Then
                RaiseEvent qryESRvsFREQsrcRowDeleted(Me, New qryESRvsFREQsrcRowChangeEvent(CType(e.Row,qryESRvsFREQsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the row is marked deleted, while its current values can still be read
        ''' through the typed properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.qryESRvsFREQsrcRowDeletingEvent) Is Nothing) Then
                RaiseEvent qryESRvsFREQsrcRowDeleting(Me, New qryESRvsFREQsrcRowChangeEvent(CType(e.Row,qryESRvsFREQsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove deletes the row and accepts that deletion at once, so no pending deletion is
        ''' left on the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqryESRvsFREQsrcRow(ByVal row As qryESRvsFREQsrcRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProviderAttribute on this table class names this method. It adds the whole
        ''' dataset's schema to xs, then describes the table as any number of XML Schema elements
        ''' followed by at least one diffgram element, both processed laxly. Two fixed attributes
        ''' carry the dataset namespace and this table's type name. A MaxOccurs of Decimal.MaxValue
        ''' is how XmlSchemaParticle marks unbounded.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As IxriVelDataSet = New IxriVelDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "qryESRvsFREQsrcDataTable"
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
    Public Class qryOutputsrcDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column objects, created by InitClass and re-read by name in InitVars. C1Link is a
        ''' Double while C1MHz and SRF are Single, and InitClass marks C1Link read-only.
        ''' </summary>
        Private columnPart_Number As Global.System.Data.DataColumn
        
        Private columnC1MHz As Global.System.Data.DataColumn
        
        Private columnSRF As Global.System.Data.DataColumn
        
        Private columnC1Link As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the fixed table name "qryOutputsrc" and builds the four columns between BeginInit
        ''' and EndInit. The dataset's InitClass and CreateInstance both use it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryOutputsrc"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from a parsed table; the columns come later from the
        ''' caller's Merge. The source must belong to a DataSet, because CaseSensitive, Locale and
        ''' Namespace are compared with that dataset's values and copied only when they differ.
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
            ' Prefix and MinimumCapacity are always copied, whatever the source dataset holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Serialization constructor. After the base restores columns and rows, InitVars binds the
        ''' cached fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Part_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPart_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C1MHzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC1MHz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SRFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C1LinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC1Link
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, which is 0 for an empty table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row by position. The cast holds because NewRowFromBuilder makes every row a
        ''' qryOutputsrcRow, and an index outside 0 to Count minus 1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qryOutputsrcRow
            Get
                Return CType(Me.Rows(index),qryOutputsrcRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised by the On overrides below after the base events, and only when a handler is
        ''' attached.
        ''' </summary>
        Public Event qryOutputsrcRowChanging As qryOutputsrcRowChangeEventHandler
        
        Public Event qryOutputsrcRowChanged As qryOutputsrcRowChangeEventHandler
        
        Public Event qryOutputsrcRowDeleting As qryOutputsrcRowChangeEventHandler
        
        Public Event qryOutputsrcRowDeleted As qryOutputsrcRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created by NewqryOutputsrcRow. Rows.Add rejects a row that already belongs to
        ''' a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqryOutputsrcRow(ByVal row As qryOutputsrcRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are placed by position: Part Number, C1MHz, SRF, C1Link. For example, ("B2", 1.5,
        ''' 200, 3.25) gives C1MHz 1.5, SRF 200 and C1Link 3.25. C1Link can be supplied here even
        ''' though its column is read-only, because ItemArray is assigned while the row is still
        ''' detached. A Part_Number over 50 characters throws before Rows.Add, so the table is
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqryOutputsrcRow(ByVal Part_Number As String, ByVal C1MHz As Single, ByVal SRF As Single, ByVal C1Link As Double) As qryOutputsrcRow
            Dim rowqryOutputsrcRow As qryOutputsrcRow = CType(Me.NewRow,qryOutputsrcRow)
            rowqryOutputsrcRow.ItemArray = New Object() {Part_Number, C1MHz, SRF, C1Link}
            Me.Rows.Add(rowqryOutputsrcRow)
            Return rowqryOutputsrcRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows; each item is a qryOutputsrcRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base clone copies the structure through CreateInstance, and InitVars binds the
        ''' copy's fields to the copy's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qryOutputsrcDataTable = CType(MyBase.Clone,qryOutputsrcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Gives the base an instance of this class whenever it needs a new table of the same kind.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qryOutputsrcDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds by column name; a missing name leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPart_Number = Me.Columns("Part Number")
            Me.columnC1MHz = Me.Columns("C1MHz")
            Me.columnSRF = Me.Columns("SRF")
            Me.columnC1Link = Me.Columns("C1Link")
        End Sub
        
        ''' <summary>
        ''' Creates the four columns in the order AddqryOutputsrcRow depends on. As in the other
        ''' Part Number tables, the extended properties record the identifiers used for the spaced
        ''' column name. MaxLength limits Part Number to 50 characters. C1Link is made read-only, so
        ''' rows already in the table reject changes to it through the indexer or the C1Link setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPart_Number = New Global.System.Data.DataColumn("Part Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Part_Number")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "Part_NumberColumn")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPart_Number")
            Me.columnPart_Number.ExtendedProperties.Add("Generator_UserColumnName", "Part Number")
            Me.Columns.Add(Me.columnPart_Number)
            Me.columnC1MHz = New Global.System.Data.DataColumn("C1MHz", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnC1MHz)
            Me.columnSRF = New Global.System.Data.DataColumn("SRF", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSRF)
            Me.columnC1Link = New Global.System.Data.DataColumn("C1Link", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnC1Link)
            Me.columnPart_Number.MaxLength = 50
            Me.columnC1Link.ReadOnly = true
        End Sub
        
        ''' <summary>
        ''' Creates a detached typed row. It joins the table only through AddqryOutputsrcRow or
        ''' Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqryOutputsrcRow() As qryOutputsrcRow
            Return CType(Me.NewRow,qryOutputsrcRow)
        End Function
        
        ''' <summary>
        ''' Every row the base creates comes through here, which keeps the typed casts elsewhere in
        ''' this class valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryOutputsrcRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports qryOutputsrcRow to the base as the row class of this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryOutputsrcRow)
        End Function
        
        ''' <summary>
        ''' The base RowChanged event fires first. The typed event follows only if its backing
        ''' delegate has subscribers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.qryOutputsrcRowChangedEvent) Is Nothing) Then
                RaiseEvent qryOutputsrcRowChanged(Me, New qryOutputsrcRowChangeEvent(CType(e.Row,qryOutputsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is applied, with e.Action naming the pending change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.qryOutputsrcRowChangingEvent) Is Nothing) Then
                RaiseEvent qryOutputsrcRowChanging(Me, New qryOutputsrcRowChangeEvent(CType(e.Row,qryOutputsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' After deletion, a previously accepted row is in the Deleted state, and its current
        ''' values can no longer be read through the typed properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.qryOutputsrcRowDeletedEvent) Is Nothing) Then
                RaiseEvent qryOutputsrcRowDeleted(Me, New qryOutputsrcRowChangeEvent(CType(e.Row,qryOutputsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.qryOutputsrcRowDeletingEvent) Is Nothing) Then
                RaiseEvent qryOutputsrcRowDeleting(Me, New qryOutputsrcRowChangeEvent(CType(e.Row,qryOutputsrcRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row and accepts the deletion immediately, leaving nothing pending.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqryOutputsrcRow(ByVal row As qryOutputsrcRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProviderAttribute on this table class names this method. It adds the dataset
        ''' schema to xs and returns the same lax any-element sequence as the other tables. The
        ''' fixed tableTypeName attribute is the only part specific to this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As IxriVelDataSet = New IxriVelDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "qryOutputsrcDataTable"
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
    Public Class qryS11pnumSRCDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Cached column objects for this table: two strings followed by three Doubles. PartNumber
        ''' has no space, so, unlike the other two tables, no extended name properties are needed.
        ''' </summary>
        Private columnPartNumber As Global.System.Data.DataColumn
        
        Private columnSGroup As Global.System.Data.DataColumn
        
        Private columnMhz As Global.System.Data.DataColumn
        
        Private columndB As Global.System.Data.DataColumn
        
        Private columnPhase As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Sets the fixed table name "qryS11pnumSRC" and builds the five columns between BeginInit
        ''' and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryS11pnumSRC"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from a parsed table without creating columns. The source
        ''' must belong to a DataSet, and CaseSensitive, Locale and Namespace are copied only when
        ''' they differ from that dataset's values.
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
            ' Prefix and MinimumCapacity are always copied.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Serialization constructor. The base restores columns and rows, and InitVars binds the
        ''' cached fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MhzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMhz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property dBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PhaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhase
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, which is 0 for an empty table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row by position. The cast holds for every row, and an index outside 0 to Count
        ''' minus 1 throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As qryS11pnumSRCRow
            Get
                Return CType(Me.Rows(index),qryS11pnumSRCRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised by the On overrides after the base events, and only when a handler is attached.
        ''' </summary>
        Public Event qryS11pnumSRCRowChanging As qryS11pnumSRCRowChangeEventHandler
        
        Public Event qryS11pnumSRCRowChanged As qryS11pnumSRCRowChangeEventHandler
        
        Public Event qryS11pnumSRCRowDeleting As qryS11pnumSRCRowChangeEventHandler
        
        Public Event qryS11pnumSRCRowDeleted As qryS11pnumSRCRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row created by NewqryS11pnumSRCRow. A row already belonging to a table is
        ''' rejected.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqryS11pnumSRCRow(ByVal row As qryS11pnumSRCRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are placed by position: PartNumber, SGroup, Mhz, dB, Phase. For example, ("C3",
        ''' "G1", 100, -3.5, 45) gives Mhz 100, dB -3.5 and Phase 45. A PartNumber over 50
        ''' characters or an SGroup over 10 throws during the ItemArray assignment, before Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqryS11pnumSRCRow(ByVal PartNumber As String, ByVal SGroup As String, ByVal Mhz As Double, ByVal dB As Double, ByVal Phase As Double) As qryS11pnumSRCRow
            Dim rowqryS11pnumSRCRow As qryS11pnumSRCRow = CType(Me.NewRow,qryS11pnumSRCRow)
            rowqryS11pnumSRCRow.ItemArray = New Object() {PartNumber, SGroup, Mhz, dB, Phase}
            Me.Rows.Add(rowqryS11pnumSRCRow)
            Return rowqryS11pnumSRCRow
        End Function
        
        ''' <summary>
        ''' Enumerates Rows; each item is a qryS11pnumSRCRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base clone copies the structure, and InitVars binds the copy's fields to the copy's
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qryS11pnumSRCDataTable = CType(MyBase.Clone,qryS11pnumSRCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Gives the base an instance of this class so clones stay typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qryS11pnumSRCDataTable
        End Function
        
        ''' <summary>
        ''' Re-binds by column name; a missing name leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPartNumber = Me.Columns("PartNumber")
            Me.columnSGroup = Me.Columns("SGroup")
            Me.columnMhz = Me.Columns("Mhz")
            Me.columndB = Me.Columns("dB")
            Me.columnPhase = Me.Columns("Phase")
        End Sub
        
        ''' <summary>
        ''' Creates the five columns in the order AddqryS11pnumSRCRow depends on, then sets the
        ''' length limits: 50 characters for PartNumber and 10 for SGroup. A longer string assigned
        ''' to either column throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPartNumber = New Global.System.Data.DataColumn("PartNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPartNumber)
            Me.columnSGroup = New Global.System.Data.DataColumn("SGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSGroup)
            Me.columnMhz = New Global.System.Data.DataColumn("Mhz", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMhz)
            Me.columndB = New Global.System.Data.DataColumn("dB", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columndB)
            Me.columnPhase = New Global.System.Data.DataColumn("Phase", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPhase)
            Me.columnPartNumber.MaxLength = 50
            Me.columnSGroup.MaxLength = 10
        End Sub
        
        ''' <summary>
        ''' Creates a detached typed row. It joins the table only through AddqryS11pnumSRCRow or
        ''' Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqryS11pnumSRCRow() As qryS11pnumSRCRow
            Return CType(Me.NewRow,qryS11pnumSRCRow)
        End Function
        
        ''' <summary>
        ''' Every row the base creates comes through here, so all rows of this table are
        ''' qryS11pnumSRCRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryS11pnumSRCRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports qryS11pnumSRCRow to the base as the row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryS11pnumSRCRow)
        End Function
        
        ''' <summary>
        ''' The base RowChanged event fires first. The typed event follows only when subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.qryS11pnumSRCRowChangedEvent) Is Nothing) Then
                RaiseEvent qryS11pnumSRCRowChanged(Me, New qryS11pnumSRCRowChangeEvent(CType(e.Row,qryS11pnumSRCRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before the change is applied, with e.Action naming the pending change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.qryS11pnumSRCRowChangingEvent) Is Nothing) Then
                RaiseEvent qryS11pnumSRCRowChanging(Me, New qryS11pnumSRCRowChangeEvent(CType(e.Row,qryS11pnumSRCRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' After deletion, a previously accepted row is Deleted, and its current values are no
        ''' longer readable through the typed properties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.qryS11pnumSRCRowDeletedEvent) Is Nothing) Then
                RaiseEvent qryS11pnumSRCRowDeleted(Me, New qryS11pnumSRCRowChangeEvent(CType(e.Row,qryS11pnumSRCRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.qryS11pnumSRCRowDeletingEvent) Is Nothing) Then
                RaiseEvent qryS11pnumSRCRowDeleting(Me, New qryS11pnumSRCRowChangeEvent(CType(e.Row,qryS11pnumSRCRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row and accepts the deletion at once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqryS11pnumSRCRow(ByVal row As qryS11pnumSRCRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' XmlSchemaProviderAttribute on this table class names this method. It adds the dataset
        ''' schema to xs and returns the shared lax any-element sequence. The fixed attributes
        ''' identify the dataset namespace and this table's type name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As IxriVelDataSet = New IxriVelDataSet
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "qryS11pnumSRCDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qryESRvsFREQsrcRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, captured once at construction. Every property reads its DataColumn
        ''' through it instead of looking the column up by name.
        ''' </summary>
        Private tableqryESRvsFREQsrc As qryESRvsFREQsrcDataTable
        
        ''' <summary>
        ''' Reached only through the table's NewRowFromBuilder. The cast of Me.Table succeeds
        ''' because that table is a qryESRvsFREQsrcDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryESRvsFREQsrc = CType(Me.Table,qryESRvsFREQsrcDataTable)
        End Sub
        
        ''' <summary>
        ''' A DBNull value fails the CType with InvalidCastException, which is rethrown as
        ''' StrongTypingException naming the column. Call IsPart_NumberNull before reading. The
        ''' setter goes through the DataRow indexer, so the 255-character limit and the row change
        ''' events apply.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Part_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryESRvsFREQsrc.Part_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Part Number' in table 'qryESRvsFREQsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryESRvsFREQsrc.Part_NumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Freq is stored as Single. Reading a DBNull value throws StrongTypingException; check
        ''' IsFreqNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Freq() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryESRvsFREQsrc.FreqColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Freq' in table 'qryESRvsFREQsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryESRvsFREQsrc.FreqColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ESR is stored as Single. Reading it when null throws StrongTypingException, and the
        ''' setter raises the usual change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ESR() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryESRvsFREQsrc.ESRColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESR' in table 'qryESRvsFREQsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryESRvsFREQsrc.ESRColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Q is stored as Single. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Q() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryESRvsFREQsrc.QColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Q' in table 'qryESRvsFREQsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryESRvsFREQsrc.QColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Cap is stored as Single. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cap() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryESRvsFREQsrc.CapColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cap' in table 'qryESRvsFREQsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryESRvsFREQsrc.CapColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when the stored value is DBNull. This is the check to make before reading
        ''' Part_Number.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPart_NumberNull() As Boolean
            Return Me.IsNull(Me.tableqryESRvsFREQsrc.Part_NumberColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull.Value. A later Part_Number read throws until a new value is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPart_NumberNull()
            Me(Me.tableqryESRvsFREQsrc.Part_NumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when Freq holds DBNull. SetFreqNull below produces exactly that state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreqNull() As Boolean
            Return Me.IsNull(Me.tableqryESRvsFREQsrc.FreqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreqNull()
            Me(Me.tableqryESRvsFREQsrc.FreqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsESRNull() As Boolean
            Return Me.IsNull(Me.tableqryESRvsFREQsrc.ESRColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetESRNull()
            Me(Me.tableqryESRvsFREQsrc.ESRColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQNull() As Boolean
            Return Me.IsNull(Me.tableqryESRvsFREQsrc.QColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQNull()
            Me(Me.tableqryESRvsFREQsrc.QColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapNull() As Boolean
            Return Me.IsNull(Me.tableqryESRvsFREQsrc.CapColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull.Value into Cap, after which IsCapNull returns True and the Cap getter
        ''' throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapNull()
            Me(Me.tableqryESRvsFREQsrc.CapColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qryOutputsrcRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning qryOutputsrcDataTable, captured at construction and used for every column
        ''' access below.
        ''' </summary>
        Private tableqryOutputsrc As qryOutputsrcDataTable
        
        ''' <summary>
        ''' Reached only through the table's NewRowFromBuilder, which is why the cast of Me.Table
        ''' always holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryOutputsrc = CType(Me.Table,qryOutputsrcDataTable)
        End Sub
        
        ''' <summary>
        ''' A DBNull Part_Number makes the getter throw StrongTypingException; check
        ''' IsPart_NumberNull first. The setter enforces the 50-character limit through the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Part_Number() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryOutputsrc.Part_NumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Part Number' in table 'qryOutputsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryOutputsrc.Part_NumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' C1MHz is stored as Single. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1MHz() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryOutputsrc.C1MHzColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1MHz' in table 'qryOutputsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryOutputsrc.C1MHzColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' SRF is stored as Single. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SRF() As Single
            Get
                Try 
                    Return CType(Me(Me.tableqryOutputsrc.SRFColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRF' in table 'qryOutputsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryOutputsrc.SRFColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' C1Link is a Double in a read-only column. The getter throws StrongTypingException on
        ''' DBNull. The setter throws ReadOnlyException once the row belongs to the table, and this
        ''' also applies to SetC1LinkNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C1Link() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryOutputsrc.C1LinkColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'C1Link' in table 'qryOutputsrc' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryOutputsrc.C1LinkColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when Part_Number holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPart_NumberNull() As Boolean
            Return Me.IsNull(Me.tableqryOutputsrc.Part_NumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPart_NumberNull()
            Me(Me.tableqryOutputsrc.Part_NumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1MHzNull() As Boolean
            Return Me.IsNull(Me.tableqryOutputsrc.C1MHzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1MHzNull()
            Me(Me.tableqryOutputsrc.C1MHzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSRFNull() As Boolean
            Return Me.IsNull(Me.tableqryOutputsrc.SRFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSRFNull()
            Me(Me.tableqryOutputsrc.SRFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1LinkNull() As Boolean
            Return Me.IsNull(Me.tableqryOutputsrc.C1LinkColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull.Value through the indexer. Because the column is read-only, this is only
        ''' accepted while the row is detached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1LinkNull()
            Me(Me.tableqryOutputsrc.C1LinkColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qryS11pnumSRCRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning qryS11pnumSRCDataTable, captured at construction and used for every column
        ''' access below.
        ''' </summary>
        Private tableqryS11pnumSRC As qryS11pnumSRCDataTable
        
        ''' <summary>
        ''' Reached only through the table's NewRowFromBuilder, so the cast of Me.Table always
        ''' holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryS11pnumSRC = CType(Me.Table,qryS11pnumSRCDataTable)
        End Sub
        
        ''' <summary>
        ''' A DBNull PartNumber makes the getter throw StrongTypingException. The setter enforces
        ''' the 50-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryS11pnumSRC.PartNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartNumber' in table 'qryS11pnumSRC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryS11pnumSRC.PartNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull SGroup makes the getter throw StrongTypingException. The setter enforces the
        ''' 10-character limit, so an 11-character string throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryS11pnumSRC.SGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGroup' in table 'qryS11pnumSRC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryS11pnumSRC.SGroupColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Mhz is stored as Double. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mhz() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryS11pnumSRC.MhzColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mhz' in table 'qryS11pnumSRC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryS11pnumSRC.MhzColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' dB is stored as Double. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dB() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryS11pnumSRC.dBColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dB' in table 'qryS11pnumSRC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryS11pnumSRC.dBColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Phase is stored as Double. Reading it when null throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phase() As Double
            Get
                Try 
                    Return CType(Me(Me.tableqryS11pnumSRC.PhaseColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phase' in table 'qryS11pnumSRC' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryS11pnumSRC.PhaseColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' True when PartNumber holds DBNull. Use it before reading PartNumber.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartNumberNull() As Boolean
            Return Me.IsNull(Me.tableqryS11pnumSRC.PartNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartNumberNull()
            Me(Me.tableqryS11pnumSRC.PartNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGroupNull() As Boolean
            Return Me.IsNull(Me.tableqryS11pnumSRC.SGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGroupNull()
            Me(Me.tableqryS11pnumSRC.SGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMhzNull() As Boolean
            Return Me.IsNull(Me.tableqryS11pnumSRC.MhzColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMhzNull()
            Me(Me.tableqryS11pnumSRC.MhzColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdBNull() As Boolean
            Return Me.IsNull(Me.tableqryS11pnumSRC.dBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdBNull()
            Me(Me.tableqryS11pnumSRC.dBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhaseNull() As Boolean
            Return Me.IsNull(Me.tableqryS11pnumSRC.PhaseColumn)
        End Function
        
        ''' <summary>
        ''' Writes DBNull.Value into Phase. IsPhaseNull then returns True, and the Phase getter
        ''' throws until the column is set again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhaseNull()
            Me(Me.tableqryS11pnumSRC.PhaseColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qryESRvsFREQsrcRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are fixed at construction and exposed read-only. The table's On overrides
        ''' fill them from the base event's row and action.
        ''' </summary>
        Private eventRow As qryESRvsFREQsrcRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built by qryESRvsFREQsrcDataTable for each typed row event, with the row already cast to
        ''' its typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qryESRvsFREQsrcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qryESRvsFREQsrcRow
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
    Public Class qryOutputsrcRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are fixed at construction and exposed read-only, filled by
        ''' qryOutputsrcDataTable's On overrides.
        ''' </summary>
        Private eventRow As qryOutputsrcRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built for each typed qryOutputsrc row event from the base event's row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qryOutputsrcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qryOutputsrcRow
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
    Public Class qryS11pnumSRCRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are fixed at construction and exposed read-only, filled by
        ''' qryS11pnumSRCDataTable's On overrides.
        ''' </summary>
        Private eventRow As qryS11pnumSRCRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Built for each typed qryS11pnumSRC row event from the base event's row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qryS11pnumSRCRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qryS11pnumSRCRow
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
