Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DsMain"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class DsMain
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Bound by InitVars from Tables by name. It is Nothing while no table of that name is present.
    ''' </summary>
    Private tableTbmy_ImpDM_Src As Tbmy_ImpDM_SrcDataTable

    ''' <summary>
    ''' Set to a new table by InitClass and changed afterwards only by InitVars, which looks the
    ''' table up by name in Tables. No other member writes this field. The Tbmy_ImpDM_Dekr property
    ''' returns it as stored, so it can be Nothing after Reset, after the table is removed, or when
    ''' deserialized data carried no table of that name.
    ''' </summary>
    Private tableTbmy_ImpDM_Dekr As Tbmy_ImpDM_DekrDataTable

    ''' <summary>
    ''' Holds the single-column table. It follows the same binding rules as the two fields above:
    ''' InitClass creates it, and InitVars re-reads it by name. The Tbmy_ImpDM_Konta property hands
    ''' it out without checking for Nothing, so callers that may run after Reset or a partial
    ''' restore should check before use.
    ''' </summary>
    Private tableTbmy_ImpDM_Konta As Tbmy_ImpDM_KontaDataTable

    ''' <summary>
    ''' Starts as IncludeSchema, and InitClass assigns the same value again through the property.
    ''' Apart from that, only the property setter and Clone change it. Keeping the value here rather
    ''' than in base storage is what lets this typed DataSet hold ExcludeSchema, which the
    ''' overridden property then reports to the serialization code.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Sub New()
        ' The base constructor leaves an empty DataSet with no tables. The three typed tables, and
        ' the fields that point at them, exist only after InitClass has run below.
        MyBase.New()
        ' The schema is built between BeginInit and EndInit. The handlers attached before EndInit
        ' keep the typed properties in step when a table is removed.
        Me.BeginInit()
        ' InitClass adds the three typed tables while no CollectionChanged handler is attached
        ' yet. Those additions therefore never reach SchemaChanged, and the fields are set
        ' directly by InitClass instead of through InitVars.
        Me.InitClass()
        ' One delegate instance serves both collections. A removal from either Tables or Relations
        ' therefore runs InitVars, which re-binds all three table fields and every column field,
        ' even when only a relation went away and the tables themselves are unchanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the initialization bracket opened above. After it, the instance holds
        ' three empty typed tables, and the typed properties point at them.
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The third argument False tells the base constructor not to build the schema itself. The
        ' code below restores it in one of two ways, chosen by the format and the schema mode
        ' recorded in info.
        MyBase.New(info, context, False)
        ' On the binary path the base class has already restored tables and rows. InitVars(False)
        ' only re-points the three table fields, because each table bound its own column fields in
        ' its serialization constructor.
        If (Me.IsBinarySerialized(info, context)) Then
            Me.InitVars(False)
            ' The same SchemaChanged delegate is attached here as in the public constructor.
            ' Without it, removing a table later would leave a typed property pointing at a table
            ' that is no longer part of this DataSet.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            ' Return ends the binary path here, so none of the XML schema handling below runs for
            ' binary data. The XmlSchema entry in info is never read on this path.
            Return
        End If
        ' The schema travels as a string under the "XmlSchema" key. It is read before the data so
        ' that rows have columns to land in.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' The XmlSchema entry is read above before this choice, so it must be present in info in
        ' either branch, or GetValue throws SerializationException.
        ' DetermineSchemaSerializationMode then reads the mode the sender recorded. With
        ' IncludeSchema the schema goes through a scratch DataSet and a Merge. Otherwise it is
        ' read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The scratch DataSet is untyped. It only parses the schema string. Its table
            ' definitions are then carried into this instance by name, through the typed wrappers
            ' and the Merge below.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Each of the three tables is looked up by its exact name. A name missing from the
            ' schema string is simply skipped, so after InitVars that typed property stays
            ' Nothing, and code using it must allow for that.
            If (Not (ds.Tables("Tbmy_ImpDM_Src")) Is Nothing) Then
                ' The wrapping constructor copies only table-level settings, never columns or
                ' rows. Both arrive with the Merge below.
                MyBase.Tables.Add(New Tbmy_ImpDM_SrcDataTable(ds.Tables("Tbmy_ImpDM_Src")))
            End If
            ' The second table gets the same treatment: the wrapper is added empty, and it
            ' receives columns only when the Merge below runs.
            If (Not (ds.Tables("Tbmy_ImpDM_Dekr")) Is Nothing) Then
                MyBase.Tables.Add(New Tbmy_ImpDM_DekrDataTable(ds.Tables("Tbmy_ImpDM_Dekr")))
            End If
            ' The third table follows the same rule. Adding a table whose name is already present
            ' in Tables throws DuplicateNameException, so each name is added at most once here.
            If (Not (ds.Tables("Tbmy_ImpDM_Konta")) Is Nothing) Then
                MyBase.Tables.Add(New Tbmy_ImpDM_KontaDataTable(ds.Tables("Tbmy_ImpDM_Konta")))
            End If
            ' Dataset-level settings are copied before the Merge. The incoming rows are then
            ' checked under the sender's Locale, CaseSensitive and EnforceConstraints values
            ' rather than the defaults of a new instance.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The Merge with MissingSchemaAction.Add gives the empty typed tables their columns
            ' and constraints and copies the rows in. Until this line the typed tables have no
            ' columns at all.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' This must come after the Merge. Run earlier, every column field would be bound to
            ' Nothing, because the columns do not exist yet.
            Me.InitVars()
        Else
            ' In the ExcludeSchema branch the schema string is read directly into this instance.
            ' No scratch DataSet is used, no typed wrappers are added and no Merge runs.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema exists in this instance. Reversing the order
        ' would leave rows with nowhere to go.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so table additions made during restore never reach
        ' SchemaChanged, which reacts only to removals anyway.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' The Tables handler is attached through MyBase and the Relations handler through Me. Both
        ' name the same collections, because the shadowing Tables and Relations properties return
        ' the base ones.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Tbmy_ImpDM_Src() As Tbmy_ImpDM_SrcDataTable
        Get
            ' No lookup happens here. The value is whatever InitClass or InitVars stored last.
            ' Code that may run after Reset or after restoring data without this table should
            ' check the result for Nothing before using it.
            Return Me.tableTbmy_ImpDM_Src
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Tbmy_ImpDM_Dekr() As Tbmy_ImpDM_DekrDataTable
        Get
            ' Returns the Dekr field without a lookup. Browsable(False) keeps the property out of
            ' the property grid, and DesignerSerializationVisibility.Content lets a designer treat
            ' the table's contents rather than the reference itself.
            Return Me.tableTbmy_ImpDM_Dekr
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Tbmy_ImpDM_Konta() As Tbmy_ImpDM_KontaDataTable
        Get
            ' Like the two properties above, this returns Nothing whenever InitVars found no table
            ' named Tbmy_ImpDM_Konta in Tables.
            Return Me.tableTbmy_ImpDM_Konta
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The base implementation of this property accepts only IncludeSchema. This override
            ' keeps the value in _schemaSerializationMode instead, which lets a caller switch to
            ' ExcludeSchema and have serialization read that value back.
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            ' No validation happens here. Any SchemaSerializationMode value is stored as given,
            ' and Clone copies it to the new instance so the clone serializes in the same mode.
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' This is the same collection as the base one; only the attribute hiding it from
            ' designer serialization differs.
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' InitClass defines no relations, so this collection stays empty unless reading XML or
            ' a Merge brings relations in. A removal from it still triggers SchemaChanged.
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base class calls this when it needs the typed schema rebuilt, and it runs the same
        ' InitClass as the constructor.
        Me.BeginInit()
        ' InitClass adds three new tables and points the fields at them. Any tables with those
        ' names must be gone by the time this runs, or Tables.Add throws DuplicateNameException.
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone creates a new DsMain and copies the schema, including tables, constraints
        ' and relations, but no rows. Each table is copied through its own Clone and
        ' CreateInstance, so the copied tables are typed as well.
        Dim cln As DsMain = CType(MyBase.Clone, DsMain)
        ' Re-points the clone's typed fields at the tables the clone itself holds, found by name.
        cln.InitVars()
        ' Without this the clone would keep the IncludeSchema value that InitClass sets, even when
        ' this instance uses ExcludeSchema.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        ' The returned clone holds typed but empty tables. To take the rows as well, Copy is
        ' needed instead of Clone.
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' The Tables collection is kept out of designer serialization. The typed table properties
        ' carry the content instead.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Relations are kept out of designer serialization in the same way as Tables, leaving the
        ' typed table properties as the only content the designer looks at.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The mode is decided from the incoming XML, not from this instance's
        ' SchemaSerializationMode property. The same instance can therefore read data written in
        ' either mode.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops every table, and SchemaChanged then sets the typed properties to
            ' Nothing. They stay Nothing until InitVars at the end of this branch.
            Me.Reset()
            ' A fresh untyped DataSet receives the XML, so this instance's typed tables are built
            ' only from what that XML contains. Nothing is taken from the tables that Reset just
            ' removed.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Schema and data are read together into a scratch DataSet, then handed over through
            ' typed wrappers and a Merge, the same way the serialization constructor does it.
            ds.ReadXml(reader)
            ' Only tables present in the XML get a typed wrapper. An absent table stays missing
            ' from Tables, and its typed property stays Nothing after InitVars.
            If (Not (ds.Tables("Tbmy_ImpDM_Src")) Is Nothing) Then
                MyBase.Tables.Add(New Tbmy_ImpDM_SrcDataTable(ds.Tables("Tbmy_ImpDM_Src")))
            End If
            If (Not (ds.Tables("Tbmy_ImpDM_Dekr")) Is Nothing) Then
                MyBase.Tables.Add(New Tbmy_ImpDM_DekrDataTable(ds.Tables("Tbmy_ImpDM_Dekr")))
            End If
            ' A table with some other name in the XML gets no typed wrapper here. The Merge below
            ' still adds it, as a plain DataTable, because MissingSchemaAction.Add lets missing
            ' tables in.
            If (Not (ds.Tables("Tbmy_ImpDM_Konta")) Is Nothing) Then
                MyBase.Tables.Add(New Tbmy_ImpDM_KontaDataTable(ds.Tables("Tbmy_ImpDM_Konta")))
            End If
            ' These values overwrite the ones InitClass set, such as DataSetName and Namespace.
            ' The instance therefore takes on the names found in the XML.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is taken from the incoming data. When it is True, rows with a
            ' duplicate Lp in Tbmy_ImpDM_Src make the Merge raise ConstraintException.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False, values from ds replace current values in rows matched by
            ' primary key. After Reset there are no current rows, so every incoming row is added
            ' as new.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' InitVars(True) binds the table fields and also each table's column fields. Both must
            ' be bound here, because the columns arrived only with the Merge.
            Me.InitVars()
        Else
            ' With ExcludeSchema, ReadXml loads into the tables already present, and no Reset runs
            ' first. Incoming rows are therefore added to whatever rows those tables already hold.
            Me.ReadXml(reader)
            ' Reading may have added tables, so the typed fields are re-bound by name.
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is obtained by writing it to an in-memory stream and parsing it back. Each
        ' call builds a new XmlSchema object from this instance's current tables and columns.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8 into the stream.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing. Otherwise XmlSchema.Read would start at the
        ' end and find nothing.
        stream.Position = 0
        ' With a Nothing validation handler, XmlSchema.Read throws XmlSchemaException on a schema
        ' error instead of reporting it through an event.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Friend Overloads Sub InitVars()
        ' The parameterless form also re-binds each table's column fields.
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Table fields are re-read from Tables by name, in the order Src, Dekr, Konta. The
    ''' constructors, Clone, ReadXmlSerializable and SchemaChanged call this after the set of tables
    ''' may have changed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' CType on Nothing yields Nothing, so a missing table leaves the field Nothing. A table
        ' with this name that is not a Tbmy_ImpDM_SrcDataTable makes the cast throw
        ' InvalidCastException.
        Me.tableTbmy_ImpDM_Src = CType(MyBase.Tables("Tbmy_ImpDM_Src"), Tbmy_ImpDM_SrcDataTable)
        ' When initTable is False, column binding is skipped because the tables already did it
        ' themselves.
        If (initTable = True) Then
            ' The Nothing check lets the method run when a table is absent, for example after
            ' Reset removed it or the restored data lacked it.
            If (Not (Me.tableTbmy_ImpDM_Src) Is Nothing) Then
                Me.tableTbmy_ImpDM_Src.InitVars()
            End If
        End If
        ' The Dekr field is bound the same way. If this cast throws, the Src field has already
        ' been updated, because the assignments above are not undone.
        Me.tableTbmy_ImpDM_Dekr = CType(MyBase.Tables("Tbmy_ImpDM_Dekr"), Tbmy_ImpDM_DekrDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTbmy_ImpDM_Dekr) Is Nothing) Then
                Me.tableTbmy_ImpDM_Dekr.InitVars()
            End If
        End If
        ' Konta is bound last. With initTable True, its single column field is re-bound as well.
        Me.tableTbmy_ImpDM_Konta = CType(MyBase.Tables("Tbmy_ImpDM_Konta"), Tbmy_ImpDM_KontaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTbmy_ImpDM_Konta) Is Nothing) Then
                Me.tableTbmy_ImpDM_Konta.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Private Sub InitClass()
        ' DataSetName becomes the root element name when the DataSet is written as XML, and it
        ' names the dataset element in the schema.
        Me.DataSetName = "DsMain"
        Me.Prefix = ""
        ' Tables added below take this namespace unless they set their own, so all three share it
        ' in the written XML and schema.
        Me.Namespace = "http://tempuri.org/DsMain.xsd"
        ' With EnforceConstraints True, Rows.Add on the Src table checks the Lp key and the
        ' non-null rules straight away instead of waiting.
        Me.EnforceConstraints = True
        ' With IncludeSchema the serialized form carries the schema. With ExcludeSchema the reader
        ' must already hold the same schema.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Tables are added in the order Src, Dekr, Konta. This fixes their index in Tables, so,
        ' for example, Tables(2) is the Konta table, and code that indexes by position depends on
        ' this order.
        Me.tableTbmy_ImpDM_Src = New Tbmy_ImpDM_SrcDataTable()
        MyBase.Tables.Add(Me.tableTbmy_ImpDM_Src)
        Me.tableTbmy_ImpDM_Dekr = New Tbmy_ImpDM_DekrDataTable()
        MyBase.Tables.Add(Me.tableTbmy_ImpDM_Dekr)
        Me.tableTbmy_ImpDM_Konta = New Tbmy_ImpDM_KontaDataTable()
        MyBase.Tables.Add(Me.tableTbmy_ImpDM_Konta)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Private Function ShouldSerializeTbmy_ImpDM_Src() As Boolean
        ' The designer finds this by the ShouldSerialize<PropertyName> name pattern. Renaming the
        ' property requires renaming this method too.
        Return False
    End Function

    ''' <summary>
    ''' The designer calls this through the naming pattern and receives False, so the Dekr table
    ''' property is not written out by designer serialization.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Private Function ShouldSerializeTbmy_ImpDM_Dekr() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' With this method, the two above and ShouldSerializeTables all returning False, designer
    ''' serialization persists none of the dataset's tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Private Function ShouldSerializeTbmy_ImpDM_Konta() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are handled. InitVars looks tables up by name, so a removed table's typed
        ' property becomes Nothing. Additions are not handled here, which is why the code that
        ' adds tables calls InitVars itself afterwards.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            ' Here InitVars sets a removed table's field to Nothing. Tables that are still present
            ' are re-bound to the same objects, so their properties keep returning the same
            ' instances.
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' The XmlSchemaProvider attribute on DsMain names this method, so XML serialization calls it
    ''' to obtain the type's schema. It returns a wrapper type and, as a side effect, registers the
    ''' full dataset schema in xs.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A whole DsMain is built on every call just to obtain its namespace and schema.
        Dim ds As DsMain = New DsMain()
        ' The complex type handed back to the caller is built first. It is returned on both exit
        ' paths, whether or not the schema is added to xs.
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The wrapper type only admits any content from the DsMain namespace. The real table
        ' definitions come from dsSchema, added to the set below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        ' The wrapper's content is a single sequence holding one wildcard. The real element
        ' definitions are resolved from the dataset schema registered in xs.
        type.Particle = sequence
        ' The schema comes from a fresh instance, so dsSchema describes the three typed tables
        ' exactly as InitClass builds them, independent of any data.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Adding a second copy of the same schema to the set would duplicate its declarations.
        ' Schemas already registered under this namespace are therefore compared first.
        If xs.Contains(dsSchema.TargetNamespace) Then
            ' s1 receives the serialized dsSchema once. s2 is reused for each candidate schema
            ' already in xs, so only two streams exist however many candidates there are.
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                ' Only schemas with the same target namespace are candidates. Schemas under other
                ' namespaces in xs are never compared.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                ' When xs holds schemas for this namespace but none matches, for example a single
                ' candidate of 1,950 bytes against s1's 2,000, every candidate is skipped. Control
                ' then falls through to xs.Add, and the set ends up holding both schemas.
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' Truncating s2 makes it hold only the current candidate, not leftovers from a
                    ' longer previous one.
                    s2.SetLength(0)
                    ' Writing the candidate serializes it in full, so the comparison works on
                    ' serialized text and not on object identity.
                    schema.Write(s2)
                    ' A length check is a cheap filter. Only candidates of equal length are
                    ' compared byte by byte.
                    If (s1.Length = s2.Length) Then
                        ' Both positions are reset before comparing. Writing left s2 at its end,
                        ' and an earlier comparison may have moved s1 part of the way.
                        s1.Position = 0
                        s2.Position = 0

                        ' The loop stops at the end of s1 or when a read pair of bytes differs.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))

                        Loop
                        ' Reaching the end of s1 is taken as a match, and the method returns
                        ' without adding the schema again.
                        If (s1.Position = s1.Length) Then
                            ' For example, if xs already holds a byte-identical 2,000-byte copy,
                            ' the inner loop reads all 2,000 byte pairs without a mismatch and s1
                            ' reaches its end. type is then returned with xs unchanged.
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The streams are closed even when Write or the comparison throws.
                If (Not (s1) Is Nothing) Then
                    ' Close sits in Finally, so it also runs on the early Return above, not just
                    ' on the fall-through path.
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace is absent or no candidate matched, so the schema is
        ' registered.
        xs.Add(dsSchema)
        ' The same wrapper type is returned whether the schema was just added or was found already
        ' present.
        Return type
    End Function

    ''' <summary>
    ''' Handler type for the four typed row events of the Src table. The second argument carries the
    ''' typed row and the DataRowAction taken from the untyped event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub Tbmy_ImpDM_SrcRowChangeEventHandler(ByVal sender As Object, ByVal e As Tbmy_ImpDM_SrcRowChangeEvent)

    ''' <summary>
    ''' Handler type for the Dekr table's row events. Its argument exposes a Tbmy_ImpDM_DekrRow, so
    ''' handlers need no cast.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub Tbmy_ImpDM_DekrRowChangeEventHandler(ByVal sender As Object, ByVal e As Tbmy_ImpDM_DekrRowChangeEvent)

    ''' <summary>
    ''' Handler type for the Konta table's row events, matching the pattern of the two delegates
    ''' above.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Delegate Sub Tbmy_ImpDM_KontaRowChangeEventHandler(ByVal sender As Object, ByVal e As Tbmy_ImpDM_KontaRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class Tbmy_ImpDM_SrcDataTable
        Inherits Global.System.Data.TypedTableBase(Of Tbmy_ImpDM_SrcRow)

        ''' <summary>
        ''' Holds the key column. FindByLp, the Lp row property and Constraint1 all reach it, the
        ''' first two through LpColumn. InitClass creates it and InitVars re-binds it by name.
        ''' </summary>
        Private columnLp As Global.System.Data.DataColumn

        Private columnDokument As Global.System.Data.DataColumn

        Private columnRokMiesiac As Global.System.Data.DataColumn

        Private columnDataWyst As Global.System.Data.DataColumn

        Private columnDataOper As Global.System.Data.DataColumn

        Private columnDokZr As Global.System.Data.DataColumn

        Private columnDekret As Global.System.Data.DataColumn

        Private columnDZK_Dziennik As Global.System.Data.DataColumn

        Private columnDataImportu As Global.System.Data.DataColumn

        Private columnDZK_Opis As Global.System.Data.DataColumn

        Private columnSumaCT As Global.System.Data.DataColumn

        Private columnSumaDT As Global.System.Data.DataColumn

        Private columnMagazyn As Global.System.Data.DataColumn

        Private columnKontrahent As Global.System.Data.DataColumn

        Private columnOpis As Global.System.Data.DataColumn

        Private columnDokKoryg As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' TableName must equal the name that DsMain.InitVars looks up. A mismatch leaves the
            ' typed property Nothing.
            Me.TableName = "Tbmy_ImpDM_Src"
            ' Columns and constraints are created between BeginInit and EndInit, the same bracket
            ' DsMain's constructor uses around its own InitClass.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' MyBase.New() runs without InitClass. Unlike the public constructor, this one
            ' therefore leaves the column fields Nothing until InitVars runs after the Merge.
            MyBase.New()
            Me.TableName = table.TableName
            ' A setting is copied only when the source table overrides its DataSet's value, so
            ' inherited settings stay inherited. Locale is compared by culture name. The source
            ' table must belong to a DataSet, or table.DataSet throws NullReferenceException.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally. No columns are copied, so
            ' this table stays empty until something merges columns into it.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' The base constructor restored the columns. InitVars binds the typed fields to them
            ' by name.
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property LpColumn() As Global.System.Data.DataColumn
            Get
                ' Returns the field, not a lookup. After Clone or deserialization it is correct
                ' only once InitVars has run, and both of those paths call it.
                Return Me.columnLp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DokumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDokument
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property RokMiesiacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRokMiesiac
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataWystColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataWyst
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataOperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataOper
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DokZrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDokZr
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DekretColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDekret
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DZK_DziennikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZK_Dziennik
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataImportuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataImportu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DZK_OpisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZK_Opis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property SumaCTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumaCT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property SumaDTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumaDT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property MagazynColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMagazyn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property KontrahentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKontrahent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property OpisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DokKorygColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDokKoryg
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until AcceptChanges runs.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As Tbmy_ImpDM_SrcRow
            Get
                ' Valid indexes are 0 to Count - 1. Deleted rows are still indexed, but reading
                ' their fields throws DeletedRowInaccessibleException.
                Return CType(Me.Rows(index), Tbmy_ImpDM_SrcRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanging before a change is applied. The argument's Action tells
        ''' whether the row is being added, changed or otherwise updated.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_SrcRowChanging As Tbmy_ImpDM_SrcRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowChanged once the change is in place, so handlers read the new values
        ''' through the row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_SrcRowChanged As Tbmy_ImpDM_SrcRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleting while the row's values can still be read, before its state
        ''' becomes Deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_SrcRowDeleting As Tbmy_ImpDM_SrcRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted after Delete. Reading the row's current values at that point
        ''' throws DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_SrcRowDeleted As Tbmy_ImpDM_SrcRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Sub AddTbmy_ImpDM_SrcRow(ByVal row As Tbmy_ImpDM_SrcRow)
            ' The row must come from NewTbmy_ImpDM_SrcRow of this table. A row already in a table
            ' throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Function AddTbmy_ImpDM_SrcRow(ByVal Lp As Long, ByVal Dokument As String, ByVal RokMiesiac As Integer, ByVal DataWyst As Date, ByVal DataOper As Date, ByVal DokZr As String, ByVal Dekret As Integer, ByVal DZK_Dziennik As String, ByVal DataImportu As Date, ByVal DZK_Opis As String, ByVal SumaCT As Decimal, ByVal SumaDT As Decimal, ByVal Magazyn As String, ByVal Kontrahent As String, ByVal Opis As String, ByVal DokKoryg As String) As Tbmy_ImpDM_SrcRow
            ' NewRow goes through NewRowFromBuilder, so the cast to Tbmy_ImpDM_SrcRow holds. The
            ' row stays detached until Rows.Add below.
            Dim rowTbmy_ImpDM_SrcRow As Tbmy_ImpDM_SrcRow = CType(Me.NewRow, Tbmy_ImpDM_SrcRow)
            ' ItemArray is positional and must follow the column order of InitClass. Assigning it
            ' to a detached row is allowed despite the ReadOnly columns. A MaxLength violation
            ' throws here, before the row is added.
            Dim columnValuesArray() As Object = New Object() {Lp, Dokument, RokMiesiac, DataWyst, DataOper, DokZr, Dekret, DZK_Dziennik, DataImportu, DZK_Opis, SumaCT, SumaDT, Magazyn, Kontrahent, Opis, DokKoryg}
            ' ItemArray treats a Nothing element as no value, so a string argument passed as
            ' Nothing keeps the column's default of DBNull. For example, Opis Nothing leaves
            ' IsOpisNull True, and the Opis property then returns Nothing. The value-type
            ' parameters always supply a value.
            rowTbmy_ImpDM_SrcRow.ItemArray = columnValuesArray
            ' Rows.Add enforces Lp uniqueness. On ConstraintException the row stays detached and
            ' is not returned.
            Me.Rows.Add(rowTbmy_ImpDM_SrcRow)
            ' The returned row is the one now held in Rows. Its values can be read at once, but,
            ' with every column ReadOnly, its setters no longer change them.
            Return rowTbmy_ImpDM_SrcRow
        End Function

        ''' <summary>
        ''' Find searches through the primary key on Lp that InitClass sets up through Constraint1.
        ''' For example, FindByLp(5) returns the row whose Lp is 5.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function FindByLp(ByVal Lp As Long) As Tbmy_ImpDM_SrcRow
            ' Returns Nothing when no row has this Lp.
            Return CType(Me.Rows.Find(New Object() {Lp}), Tbmy_ImpDM_SrcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' Re-binding is needed because the column fields of the new instance must point at its
            ' own columns, found by name.
            Dim cln As Tbmy_ImpDM_SrcDataTable = CType(MyBase.Clone, Tbmy_ImpDM_SrcDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Clone and Copy create the new table through this method. Without it the clone would
            ' not be typed, and the cast in Clone would fail.
            Return New Tbmy_ImpDM_SrcDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub InitVars()
            ' Fields are bound by name. A column missing from the table leaves its field Nothing,
            ' and the row property that uses it then fails.
            Me.columnLp = MyBase.Columns("Lp")
            Me.columnDokument = MyBase.Columns("Dokument")
            Me.columnRokMiesiac = MyBase.Columns("RokMiesiac")
            Me.columnDataWyst = MyBase.Columns("DataWyst")
            Me.columnDataOper = MyBase.Columns("DataOper")
            Me.columnDokZr = MyBase.Columns("DokZr")
            Me.columnDekret = MyBase.Columns("Dekret")
            Me.columnDZK_Dziennik = MyBase.Columns("DZK_Dziennik")
            Me.columnDataImportu = MyBase.Columns("DataImportu")
            Me.columnDZK_Opis = MyBase.Columns("DZK_Opis")
            Me.columnSumaCT = MyBase.Columns("SumaCT")
            Me.columnSumaDT = MyBase.Columns("SumaDT")
            Me.columnMagazyn = MyBase.Columns("Magazyn")
            Me.columnKontrahent = MyBase.Columns("Kontrahent")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnDokKoryg = MyBase.Columns("DokKoryg")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            ' Column order matters: the AddTbmy_ImpDM_SrcRow overload fills the row positionally
            ' through ItemArray in exactly this order.
            Me.columnLp = New Global.System.Data.DataColumn("Lp", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLp)
            Me.columnDokument = New Global.System.Data.DataColumn("Dokument", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDokument)
            Me.columnRokMiesiac = New Global.System.Data.DataColumn("RokMiesiac", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRokMiesiac)
            Me.columnDataWyst = New Global.System.Data.DataColumn("DataWyst", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataWyst)
            Me.columnDataOper = New Global.System.Data.DataColumn("DataOper", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataOper)
            Me.columnDokZr = New Global.System.Data.DataColumn("DokZr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDokZr)
            Me.columnDekret = New Global.System.Data.DataColumn("Dekret", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDekret)
            Me.columnDZK_Dziennik = New Global.System.Data.DataColumn("DZK_Dziennik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZK_Dziennik)
            Me.columnDataImportu = New Global.System.Data.DataColumn("DataImportu", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataImportu)
            Me.columnDZK_Opis = New Global.System.Data.DataColumn("DZK_Opis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZK_Opis)
            Me.columnSumaCT = New Global.System.Data.DataColumn("SumaCT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumaCT)
            Me.columnSumaDT = New Global.System.Data.DataColumn("SumaDT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumaDT)
            Me.columnMagazyn = New Global.System.Data.DataColumn("Magazyn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMagazyn)
            Me.columnKontrahent = New Global.System.Data.DataColumn("Kontrahent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKontrahent)
            Me.columnOpis = New Global.System.Data.DataColumn("Opis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            Me.columnDokKoryg = New Global.System.Data.DataColumn("DokKoryg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDokKoryg)
            ' The third argument True makes Lp the primary key, which FindByLp relies on. New rows
            ' default Lp to 0, so adding two rows without setting Lp makes the second Rows.Add
            ' throw ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLp}, True))
            ' Lp cannot hold DBNull, and its DefaultValue set below means a new row starts at 0
            ' rather than DBNull. A forgotten Lp therefore runs into the key check, not the null
            ' check.
            Me.columnLp.AllowDBNull = False
            ' Every column of this table is ReadOnly. Values can be set only while a row is
            ' detached, through ItemArray or setters before Rows.Add. Once the row is added, each
            ' property setter and SetXNull method throws ReadOnlyException.
            Me.columnLp.ReadOnly = True
            Me.columnLp.Unique = True
            Me.columnLp.DefaultValue = CType(0, Long)
            Me.columnDokument.ReadOnly = True
            ' Each MaxLength is checked when a value is assigned, and a longer string throws
            ' ArgumentException. For example, a 6-character DZK_Dziennik fails, since its limit is
            ' 5.
            Me.columnDokument.MaxLength = 255
            Me.columnRokMiesiac.ReadOnly = True
            ' New rows carry 200001 here unless the caller sets RokMiesiac. The value-taking
            ' AddTbmy_ImpDM_SrcRow always overwrites it.
            Me.columnRokMiesiac.DefaultValue = CType(200001, Integer)
            Me.columnDataWyst.ReadOnly = True
            Me.columnDataOper.ReadOnly = True
            Me.columnDokZr.ReadOnly = True
            ' DokZr and DokKoryg share a limit of 40 characters, so a 41-character value for
            ' either throws ArgumentException on assignment.
            Me.columnDokZr.MaxLength = 40
            Me.columnDekret.AutoIncrementSeed = -1
            Me.columnDekret.AutoIncrementStep = -1
            ' Dekret has no DefaultValue, so a row from NewTbmy_ImpDM_SrcRow starts with DBNull
            ' here. It must be set before AddTbmy_ImpDM_SrcRow(row), or Rows.Add throws
            ' NoNullAllowedException.
            Me.columnDekret.AllowDBNull = False
            Me.columnDekret.ReadOnly = True
            Me.columnDZK_Dziennik.ReadOnly = True
            Me.columnDZK_Dziennik.MaxLength = 5
            Me.columnDataImportu.ReadOnly = True
            Me.columnDZK_Opis.ReadOnly = True
            Me.columnDZK_Opis.MaxLength = 255
            Me.columnSumaCT.ReadOnly = True
            Me.columnSumaDT.ReadOnly = True
            Me.columnMagazyn.ReadOnly = True
            ' Magazyn allows 30 characters. Among this table's string columns only DZK_Dziennik,
            ' at 5, is shorter.
            Me.columnMagazyn.MaxLength = 30
            Me.columnKontrahent.ReadOnly = True
            Me.columnKontrahent.MaxLength = 255
            Me.columnOpis.ReadOnly = True
            Me.columnOpis.MaxLength = 255
            Me.columnDokKoryg.ReadOnly = True
            Me.columnDokKoryg.MaxLength = 40
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function NewTbmy_ImpDM_SrcRow() As Tbmy_ImpDM_SrcRow
            ' The new row is detached and carries the defaults set in InitClass, such as Lp 0 and
            ' Dekret DBNull. Its setters work only until it is added, because every column is
            ' ReadOnly.
            Return CType(Me.NewRow, Tbmy_ImpDM_SrcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row made by NewRow is therefore typed, which the CType casts in Item, the row
            ' events and NewTbmy_ImpDM_SrcRow rely on.
            Return New Tbmy_ImpDM_SrcRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base class uses this type when it creates row arrays, such as the result of
            ' Select. Those arrays then hold Tbmy_ImpDM_SrcRow elements that can be cast without
            ' failure.
            Return GetType(Tbmy_ImpDM_SrcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base is called first, so untyped RowChanged handlers run before the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent Tbmy_ImpDM_SrcRowChanged(Me, New Tbmy_ImpDM_SrcRowChangeEvent(CType(e.Row, Tbmy_ImpDM_SrcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base raises RowChanging first. An exception thrown by any handler propagates to
            ' the code that changed the row, and the change is not applied.
            MyBase.OnRowChanging(e)
            RaiseEvent Tbmy_ImpDM_SrcRowChanging(Me, New Tbmy_ImpDM_SrcRowChangeEvent(CType(e.Row, Tbmy_ImpDM_SrcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs the row's state is Deleted. Typed handlers must read values
            ' through the Original version rather than through the row properties.
            MyBase.OnRowDeleted(e)
            RaiseEvent Tbmy_ImpDM_SrcRowDeleted(Me, New Tbmy_ImpDM_SrcRowChangeEvent(CType(e.Row, Tbmy_ImpDM_SrcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' This fires before the row is marked Deleted, so handlers can still read its
            ' properties here.
            MyBase.OnRowDeleting(e)
            RaiseEvent Tbmy_ImpDM_SrcRowDeleting(Me, New Tbmy_ImpDM_SrcRowChangeEvent(CType(e.Row, Tbmy_ImpDM_SrcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub RemoveTbmy_ImpDM_SrcRow(ByVal row As Tbmy_ImpDM_SrcRow)
            ' Rows.Remove drops the row immediately without leaving it in the Deleted state, so
            ' change tracking no longer sees it. Row.Delete keeps it as Deleted instead.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The table schema is a wrapper like the one DsMain builds. It has two wildcards and
            ' two fixed attributes instead of a single namespace wildcard.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' The DsMain constructor runs InitClass, so ds already holds all three tables when its
            ' Namespace and schema are taken below.
            Dim ds As DsMain = New DsMain()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits an inline XSD schema: optional, any number of times,
            ' validated loosely.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' In the schema object model, Decimal.MaxValue stands for an unbounded maxOccurs, so
            ' any number of inline schema elements is allowed.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires one diffgram element carrying the rows and their change
            ' state.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1, with MaxOccurs left at its default of 1, means exactly one diffgram
            ' element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' These fixed attributes let a consumer of the schema map the element back to this
            ' typed table class in the DsMain namespace.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Tbmy_ImpDM_SrcDataTable"
            ' tableTypeName is fixed to this class's name. It differs for each typed table, while
            ' the namespace attribute is the same for all three.
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The table type is declared inside the DsMain schema, so the whole dataset schema is
            ' what gets registered.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The duplicate check matches the one in DsMain.GetTypedDataSetSchema. Calling several
            ' providers against one xs adds the dataset schema only once, as long as their
            ' serialized forms are byte-identical.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cut back to zero length before each candidate, as in the
                        ' dataset-level method.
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
            ' Reached when no byte-identical copy was found. Whenever this method returns without
            ' an exception, xs holds a copy of the dataset schema.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class Tbmy_ImpDM_DekrDataTable
        Inherits Global.System.Data.TypedTableBase(Of Tbmy_ImpDM_DekrRow)

        ''' <summary>
        ''' Column fields follow the same create-then-rebind pattern as in the Src table: InitClass
        ''' sets them and InitVars re-binds them by name.
        ''' </summary>
        Private columnLp As Global.System.Data.DataColumn

        Private columnDZK_Opis As Global.System.Data.DataColumn

        Private columnData As Global.System.Data.DataColumn

        Private columnDataDokumentu As Global.System.Data.DataColumn

        Private columnKwota As Global.System.Data.DataColumn

        Private columnDokZr As Global.System.Data.DataColumn

        Private columnKontoDebet As Global.System.Data.DataColumn

        Private columnKontoCredit As Global.System.Data.DataColumn

        Private columnIdentyfikator As Global.System.Data.DataColumn

        Private columnOpis As Global.System.Data.DataColumn

        Private columnDataImportu As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' The name must match the lookup string in DsMain.InitVars exactly, or the
            ' Tbmy_ImpDM_Dekr property will not find this table.
            Me.TableName = "Tbmy_ImpDM_Dekr"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' After the base restores the columns, InitVars binds all eleven column fields by
            ' name.
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property LpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLp
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DZK_OpisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZK_Opis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                ' The property is named DataColumn after the column Data. Code in this class
                ' spells the type as Global.System.Data.DataColumn, so the two names do not clash.
                Return Me.columnData
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataDokumentuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDokumentu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property KwotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKwota
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DokZrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDokZr
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property KontoDebetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKontoDebet
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property KontoCreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKontoCredit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property IdentyfikatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdentyfikator
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property OpisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property DataImportuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataImportu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As Tbmy_ImpDM_DekrRow
            Get
                ' The index points into Rows, so it follows the order in which rows were added,
                ' not any sort. An out-of-range value throws IndexOutOfRangeException.
                Return CType(Me.Rows(index), Tbmy_ImpDM_DekrRow)
            End Get
        End Property

        ''' <summary>
        ''' The four Dekr events are raised in the same pattern as the Src ones: Changing before a
        ''' change, Changed after it, Deleting before Delete and Deleted after it.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_DekrRowChanging As Tbmy_ImpDM_DekrRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_DekrRowChanged As Tbmy_ImpDM_DekrRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_DekrRowDeleting As Tbmy_ImpDM_DekrRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_DekrRowDeleted As Tbmy_ImpDM_DekrRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Sub AddTbmy_ImpDM_DekrRow(ByVal row As Tbmy_ImpDM_DekrRow)
            ' InitClass gives this table no key, unique or non-null rules. Rows.Add therefore
            ' accepts any values the columns already allowed at assignment.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Function AddTbmy_ImpDM_DekrRow(ByVal Lp As Long, ByVal DZK_Opis As String, ByVal Data As Integer, ByVal DataDokumentu As Integer, ByVal Kwota As Decimal, ByVal DokZr As String, ByVal KontoDebet As String, ByVal KontoCredit As String, ByVal Identyfikator As String, ByVal Opis As String, ByVal DataImportu As Date) As Tbmy_ImpDM_DekrRow
            ' NewRow returns a detached typed row whose eleven columns all start at DBNull, since
            ' none of them has a default value.
            Dim rowTbmy_ImpDM_DekrRow As Tbmy_ImpDM_DekrRow = CType(Me.NewRow, Tbmy_ImpDM_DekrRow)
            ' Data and DataDokumentu take Integer values. No uniqueness is checked, so identical
            ' rows can be added repeatedly.
            Dim columnValuesArray() As Object = New Object() {Lp, DZK_Opis, Data, DataDokumentu, Kwota, DokZr, KontoDebet, KontoCredit, Identyfikator, Opis, DataImportu}
            ' ItemArray assigns columns by position, so the array must keep the InitClass order.
            ' Passing Nothing for a string leaves that column DBNull, and a 51-character
            ' KontoDebet throws ArgumentException before the row is added.
            rowTbmy_ImpDM_DekrRow.ItemArray = columnValuesArray
            ' Once the row is added, Lp, Kwota and DataImportu can no longer be changed through
            ' their setters. The other eight columns stay writable.
            Me.Rows.Add(rowTbmy_ImpDM_DekrRow)
            Return rowTbmy_ImpDM_DekrRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tbmy_ImpDM_DekrDataTable = CType(MyBase.Clone, Tbmy_ImpDM_DekrDataTable)
            ' The base Clone copies columns but no rows. InitVars then points the clone's fields
            ' at its own columns.
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tbmy_ImpDM_DekrDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub InitVars()
            ' The DataColumnCollection indexer returns Nothing for an unknown name, so a column
            ' absent from the table leaves its field Nothing.
            Me.columnLp = MyBase.Columns("Lp")
            Me.columnDZK_Opis = MyBase.Columns("DZK_Opis")
            Me.columnData = MyBase.Columns("Data")
            Me.columnDataDokumentu = MyBase.Columns("DataDokumentu")
            Me.columnKwota = MyBase.Columns("Kwota")
            Me.columnDokZr = MyBase.Columns("DokZr")
            Me.columnKontoDebet = MyBase.Columns("KontoDebet")
            Me.columnKontoCredit = MyBase.Columns("KontoCredit")
            Me.columnIdentyfikator = MyBase.Columns("Identyfikator")
            Me.columnOpis = MyBase.Columns("Opis")
            Me.columnDataImportu = MyBase.Columns("DataImportu")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            ' As in the Src table, the order of these Columns.Add calls is the ItemArray order
            ' that AddTbmy_ImpDM_DekrRow relies on.
            Me.columnLp = New Global.System.Data.DataColumn("Lp", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLp)
            Me.columnDZK_Opis = New Global.System.Data.DataColumn("DZK_Opis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZK_Opis)
            ' Data and DataDokumentu are Integer columns, not Date columns.
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnDataDokumentu = New Global.System.Data.DataColumn("DataDokumentu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDokumentu)
            ' Kwota is a Decimal column, so its values keep exact decimal digits instead of binary
            ' floating-point ones.
            Me.columnKwota = New Global.System.Data.DataColumn("Kwota", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKwota)
            Me.columnDokZr = New Global.System.Data.DataColumn("DokZr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDokZr)
            Me.columnKontoDebet = New Global.System.Data.DataColumn("KontoDebet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKontoDebet)
            Me.columnKontoCredit = New Global.System.Data.DataColumn("KontoCredit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKontoCredit)
            Me.columnIdentyfikator = New Global.System.Data.DataColumn("Identyfikator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdentyfikator)
            Me.columnOpis = New Global.System.Data.DataColumn("Opis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOpis)
            ' DataImportu is the only Date column in this table.
            Me.columnDataImportu = New Global.System.Data.DataColumn("DataImportu", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataImportu)
            ' Unlike Tbmy_ImpDM_Src, only Lp, Kwota and DataImportu are ReadOnly here. There is no
            ' key or unique constraint, so duplicate Lp values and DBNull Lp are accepted, and no
            ' Find method exists.
            Me.columnLp.ReadOnly = True
            ' DZK_Opis allows 80 characters here, while the Src table's DZK_Opis allows 255. A
            ' 100-character value therefore fits the Src table but throws ArgumentException on
            ' assignment here.
            Me.columnDZK_Opis.MaxLength = 80
            Me.columnKwota.ReadOnly = True
            Me.columnDokZr.MaxLength = 40
            ' KontoDebet and KontoCredit both allow 50 characters.
            Me.columnKontoDebet.MaxLength = 50
            Me.columnKontoCredit.MaxLength = 50
            Me.columnIdentyfikator.MaxLength = 80
            Me.columnOpis.MaxLength = 80
            Me.columnDataImportu.ReadOnly = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function NewTbmy_ImpDM_DekrRow() As Tbmy_ImpDM_DekrRow
            Return CType(Me.NewRow, Tbmy_ImpDM_DekrRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates passes through here, which is what lets Item,
            ' NewTbmy_ImpDM_DekrRow and the row events cast to Tbmy_ImpDM_DekrRow.
            Return New Tbmy_ImpDM_DekrRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tbmy_ImpDM_DekrRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Tbmy_ImpDM_DekrRowChanged(Me, New Tbmy_ImpDM_DekrRowChangeEvent(CType(e.Row, Tbmy_ImpDM_DekrRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Tbmy_ImpDM_DekrRowChanging(Me, New Tbmy_ImpDM_DekrRowChangeEvent(CType(e.Row, Tbmy_ImpDM_DekrRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Tbmy_ImpDM_DekrRowDeleted(Me, New Tbmy_ImpDM_DekrRowChangeEvent(CType(e.Row, Tbmy_ImpDM_DekrRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is still readable during Deleting, so a handler can inspect the Dekr row's
            ' values before Delete marks it.
            MyBase.OnRowDeleting(e)
            RaiseEvent Tbmy_ImpDM_DekrRowDeleting(Me, New Tbmy_ImpDM_DekrRowChangeEvent(CType(e.Row, Tbmy_ImpDM_DekrRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub RemoveTbmy_ImpDM_DekrRow(ByVal row As Tbmy_ImpDM_DekrRow)
            ' Removal takes effect at once. The row is detached and no longer counted by Count.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' This is built exactly like the Src version except for the tableTypeName value. The
            ' dataset schema registered in xs is the same for all three tables.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsMain = New DsMain()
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
            ' This value names the Dekr class, which is how the schema tells the three table
            ' wrappers apart.
            attribute2.FixedValue = "Tbmy_ImpDM_DekrDataTable"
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
                            ' Reaching the end of s1 without a mismatch means an identical copy is
                            ' already in xs, so nothing is added.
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
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class Tbmy_ImpDM_KontaDataTable
        Inherits Global.System.Data.TypedTableBase(Of Tbmy_ImpDM_KontaRow)

        ''' <summary>
        ''' The only column field. KontoColumn, the row's Konto property and its null helpers all go
        ''' through it.
        ''' </summary>
        Private columnKonto As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' This is the name DsMain.InitVars looks up. InitClass then builds the single Konto
            ' column.
            Me.TableName = "Tbmy_ImpDM_Konta"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Only one column field exists, so this binds just Konto.
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property KontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As Tbmy_ImpDM_KontaRow
            Get
                ' Index into Rows. Item(i).Konto reads the i-th value, and it throws if that value
                ' is DBNull.
                Return CType(Me.Rows(index), Tbmy_ImpDM_KontaRow)
            End Get
        End Property

        ''' <summary>
        ''' The four Konta events follow the same order as in the other two tables. Each handler
        ''' receives a Tbmy_ImpDM_KontaRowChangeEvent.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_KontaRowChanging As Tbmy_ImpDM_KontaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_KontaRowChanged As Tbmy_ImpDM_KontaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_KontaRowDeleting As Tbmy_ImpDM_KontaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event Tbmy_ImpDM_KontaRowDeleted As Tbmy_ImpDM_KontaRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Sub AddTbmy_ImpDM_KontaRow(ByVal row As Tbmy_ImpDM_KontaRow)
            ' Rows.Add throws ArgumentException for a row that already belongs to this or another
            ' table, so a row can be added only once.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Function AddTbmy_ImpDM_KontaRow(ByVal Konto As String) As Tbmy_ImpDM_KontaRow
            ' NewRow leaves Konto as DBNull. The ItemArray below overwrites it unless Konto is
            ' passed as Nothing.
            Dim rowTbmy_ImpDM_KontaRow As Tbmy_ImpDM_KontaRow = CType(Me.NewRow, Tbmy_ImpDM_KontaRow)
            ' A Konto longer than 30 characters throws ArgumentException here, and the row is not
            ' added.
            Dim columnValuesArray() As Object = New Object() {Konto}
            rowTbmy_ImpDM_KontaRow.ItemArray = columnValuesArray
            ' After Rows.Add the row is attached. Konto is not ReadOnly, so its setter keeps
            ' working on the added row.
            Me.Rows.Add(rowTbmy_ImpDM_KontaRow)
            Return rowTbmy_ImpDM_KontaRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Tbmy_ImpDM_KontaDataTable = CType(MyBase.Clone, Tbmy_ImpDM_KontaDataTable)
            ' InitVars on the clone binds the clone's own Konto column, not this table's.
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Tbmy_ImpDM_KontaDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub InitVars()
            ' Called from Clone, from the serialization constructor and from
            ' DsMain.InitVars(True).
            Me.columnKonto = MyBase.Columns("Konto")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            ' MappingType.Element writes Konto as a child element of each row in XML output.
            Me.columnKonto = New Global.System.Data.DataColumn("Konto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonto)
            ' There is no key or unique constraint, so the same account may appear more than once.
            ' Values longer than 30 characters throw ArgumentException on assignment.
            Me.columnKonto.MaxLength = 30
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function NewTbmy_ImpDM_KontaRow() As Tbmy_ImpDM_KontaRow
            ' The detached row has Konto DBNull until it is set, so reading Konto before then
            ' throws StrongTypingException.
            Return CType(Me.NewRow, Tbmy_ImpDM_KontaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Tbmy_ImpDM_KontaRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Tbmy_ImpDM_KontaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Tbmy_ImpDM_KontaRowChanged(Me, New Tbmy_ImpDM_KontaRowChangeEvent(CType(e.Row, Tbmy_ImpDM_KontaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Tbmy_ImpDM_KontaRowChanging(Me, New Tbmy_ImpDM_KontaRowChangeEvent(CType(e.Row, Tbmy_ImpDM_KontaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Deleted fires after the row is marked Deleted. The Konto property then throws, so
            ' handlers that need the value read its Original version.
            RaiseEvent Tbmy_ImpDM_KontaRowDeleted(Me, New Tbmy_ImpDM_KontaRowChangeEvent(CType(e.Row, Tbmy_ImpDM_KontaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Tbmy_ImpDM_KontaRowDeleting(Me, New Tbmy_ImpDM_KontaRowChangeEvent(CType(e.Row, Tbmy_ImpDM_KontaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub RemoveTbmy_ImpDM_KontaRow(ByVal row As Tbmy_ImpDM_KontaRow)
            ' Removal detaches the row at once, so a later AcceptChanges or RejectChanges no
            ' longer sees it.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsMain = New DsMain()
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
            ' The fixed tableTypeName names the Konta class. Everything else matches the Src and
            ' Dekr versions.
            attribute2.FixedValue = "Tbmy_ImpDM_KontaDataTable"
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
            ' The schema is added only when xs held no byte-identical copy under its namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Tbmy_ImpDM_SrcRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Set in the constructor, so each property reaches its column through the typed table
        ''' without casting Table on every access.
        ''' </summary>
        Private tableTbmy_ImpDM_Src As Tbmy_ImpDM_SrcDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Rows are created only through NewRowFromBuilder of this table, so this cast always
            ' holds.
            Me.tableTbmy_ImpDM_Src = CType(Me.Table, Tbmy_ImpDM_SrcDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Lp() As Long
            Get
                ' There is no DBNull guard because Lp disallows DBNull. A row that has not been
                ' added yet holds the default 0.
                Return CType(Me(Me.tableTbmy_ImpDM_Src.LpColumn), Long)
            End Get
            Set(ByVal value As Long)
                ' Lp is ReadOnly and the primary key. Setting it works only before the row is
                ' added, and a value already used by another row makes Rows.Add throw
                ' ConstraintException.
                Me(Me.tableTbmy_ImpDM_Src.LpColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Dokument() As String
            Get
                ' String columns of this table return Nothing for DBNull instead of throwing.
                If Me.IsDokumentNull Then
                    ' CType of DBNull to String raises InvalidCastException, which the Dekr and
                    ' Konta rows turn into StrongTypingException. This table avoids the exception
                    ' by checking IsDokumentNull first and returning Nothing.
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DokumentColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                ' Lp through DokKoryg are ReadOnly, so this setter and the others in this class
                ' throw ReadOnlyException once the row is in the table.
                Me(Me.tableTbmy_ImpDM_Src.DokumentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property RokMiesiac() As Integer
            Get
                Try
                    ' Value-type columns throw StrongTypingException on DBNull. Call
                    ' IsRokMiesiacNull first when the value may be missing.
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.RokMiesiacColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    ' The StrongTypingException keeps the InvalidCastException as its inner
                    ' exception, so the original conversion failure stays visible.
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'RokMiesiac' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTbmy_ImpDM_Src.RokMiesiacColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataWyst() As Date
            Get
                Try
                    ' For example, for a row whose DataWyst is DBNull, CType raises
                    ' InvalidCastException and the caller receives StrongTypingException instead.
                    ' Calling IsDataWystNull first avoids both.
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DataWystColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DataWyst' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTbmy_ImpDM_Src.DataWystColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataOper() As Date
            Get
                Try
                    ' Like DataWyst, this Date column has no default. A row added through
                    ' AddTbmy_ImpDM_SrcRow(row) without setting it reads as DBNull, and this
                    ' getter throws.
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DataOperColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DataOper' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTbmy_ImpDM_Src.DataOperColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DokZr() As String
            Get
                If Me.IsDokZrNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DokZrColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.DokZrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Dekret() As Integer
            Get
                ' There is no DBNull guard because Dekret disallows DBNull.
                Return CType(Me(Me.tableTbmy_ImpDM_Src.DekretColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Dekret is ReadOnly and non-null, so its value must be set while the row is
                ' detached, for example right after NewTbmy_ImpDM_SrcRow.
                Me(Me.tableTbmy_ImpDM_Src.DekretColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DZK_Dziennik() As String
            Get
                If Me.IsDZK_DziennikNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DZK_DziennikColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.DZK_DziennikColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataImportu() As Date
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DataImportuColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DataImportu' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTbmy_ImpDM_Src.DataImportuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DZK_Opis() As String
            Get
                If Me.IsDZK_OpisNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DZK_OpisColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.DZK_OpisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property SumaCT() As Decimal
            Get
                Try
                    ' SumaCT and SumaDT are read the same way. A DBNull in either makes the getter
                    ' throw rather than return 0.
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.SumaCTColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'SumaCT' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTbmy_ImpDM_Src.SumaCTColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property SumaDT() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.SumaDTColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'SumaDT' w tabeli 'Tbmy_ImpDM_Src' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableTbmy_ImpDM_Src.SumaDTColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Magazyn() As String
            Get
                If Me.IsMagazynNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.MagazynColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                ' A Magazyn value longer than 30 characters throws ArgumentException here.
                Me(Me.tableTbmy_ImpDM_Src.MagazynColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Kontrahent() As String
            Get
                If Me.IsKontrahentNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.KontrahentColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.KontrahentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Opis() As String
            Get
                If Me.IsOpisNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.OpisColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.OpisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DokKoryg() As String
            Get
                If Me.IsDokKorygNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableTbmy_ImpDM_Src.DokKorygColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Src.DokKorygColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDokumentNull() As Boolean
            ' IsNull reads the row's value as it stands, so it works on a detached row as well as
            ' on an added one.
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DokumentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDokumentNull()
            ' Like the setters, this throws ReadOnlyException once the row has been added.
            Me(Me.tableTbmy_ImpDM_Src.DokumentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsRokMiesiacNull() As Boolean
            ' After the value-taking AddTbmy_ImpDM_SrcRow this is always False, because that
            ' overload passes RokMiesiac as an Integer.
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.RokMiesiacColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetRokMiesiacNull()
            ' Setting DBNull succeeds only while the row is detached, since RokMiesiac is
            ' ReadOnly. The column allows DBNull, so Rows.Add then accepts the row.
            Me(Me.tableTbmy_ImpDM_Src.RokMiesiacColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataWystNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DataWystColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataWystNull()
            Me(Me.tableTbmy_ImpDM_Src.DataWystColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataOperNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DataOperColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataOperNull()
            Me(Me.tableTbmy_ImpDM_Src.DataOperColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDokZrNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DokZrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDokZrNull()
            Me(Me.tableTbmy_ImpDM_Src.DokZrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDZK_DziennikNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DZK_DziennikColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDZK_DziennikNull()
            ' DZK_Dziennik allows DBNull, so a row may be added with it cleared. Its getter then
            ' returns Nothing.
            Me(Me.tableTbmy_ImpDM_Src.DZK_DziennikColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataImportuNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DataImportuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataImportuNull()
            Me(Me.tableTbmy_ImpDM_Src.DataImportuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDZK_OpisNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DZK_OpisColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDZK_OpisNull()
            Me(Me.tableTbmy_ImpDM_Src.DZK_OpisColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsSumaCTNull() As Boolean
            ' A DBNull sum comes only from SetSumaCTNull or from loaded data, since the
            ' value-taking add overload always supplies a Decimal.
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.SumaCTColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetSumaCTNull()
            Me(Me.tableTbmy_ImpDM_Src.SumaCTColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsSumaDTNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.SumaDTColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetSumaDTNull()
            Me(Me.tableTbmy_ImpDM_Src.SumaDTColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsMagazynNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.MagazynColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetMagazynNull()
            Me(Me.tableTbmy_ImpDM_Src.MagazynColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsKontrahentNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.KontrahentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetKontrahentNull()
            Me(Me.tableTbmy_ImpDM_Src.KontrahentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsOpisNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.OpisColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetOpisNull()
            Me(Me.tableTbmy_ImpDM_Src.OpisColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDokKorygNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Src.DokKorygColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDokKorygNull()
            ' DokKoryg is the last of the sixteen columns and follows the same ReadOnly rule as
            ' all the others in this table.
            Me(Me.tableTbmy_ImpDM_Src.DokKorygColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Tbmy_ImpDM_DekrRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor. Every property below reads its column through this typed
        ''' table reference.
        ''' </summary>
        Private tableTbmy_ImpDM_Dekr As Tbmy_ImpDM_DekrDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Table is already set by the base constructor, so the reference can be taken right
            ' after it.
            Me.tableTbmy_ImpDM_Dekr = CType(Me.Table, Tbmy_ImpDM_DekrDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Lp() As Long
            Get
                Try
                    ' Lp may be DBNull in this table, so IsLpNull should be checked first.
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.LpColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Lp' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                ' Lp is ReadOnly in this table too, so this works only before the row is added.
                ' Unlike in the Src table, SetLpNull is accepted, because Lp allows DBNull here.
                Me(Me.tableTbmy_ImpDM_Dekr.LpColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DZK_Opis() As String
            Get
                Try
                    ' Unlike Tbmy_ImpDM_Src, the string columns here throw StrongTypingException
                    ' on DBNull. Check IsDZK_OpisNull first.
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.DZK_OpisColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DZK_Opis' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Dekr.DZK_OpisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Data() As Integer
            Get
                Try
                    ' Check IsDataNull first. Data has no default, and the value-taking add
                    ' overload is the only path that always fills it.
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.DataColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Data' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTbmy_ImpDM_Dekr.DataColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataDokumentu() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.DataDokumentuColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DataDokumentu' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTbmy_ImpDM_Dekr.DataDokumentuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Kwota() As Decimal
            Get
                Try
                    ' Kwota has no default. A row made with NewTbmy_ImpDM_DekrRow and added
                    ' without setting Kwota can never receive a value afterwards, since the column
                    ' is ReadOnly.
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.KwotaColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Kwota' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                ' Kwota is ReadOnly, so this throws ReadOnlyException after the row is added.
                Me(Me.tableTbmy_ImpDM_Dekr.KwotaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DokZr() As String
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.DokZrColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DokZr' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' DokZr allows 40 characters here, the same limit as in the Src table.
                Me(Me.tableTbmy_ImpDM_Dekr.DokZrColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property KontoDebet() As String
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.KontoDebetColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'KontoDebet' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' KontoDebet stays writable after the row is added. Each assignment raises
                ' RowChanging and RowChanged, which reach the typed events.
                Me(Me.tableTbmy_ImpDM_Dekr.KontoDebetColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property KontoCredit() As String
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.KontoCreditColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'KontoCredit' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Dekr.KontoCreditColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Identyfikator() As String
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.IdentyfikatorColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Identyfikator' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Dekr.IdentyfikatorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Opis() As String
            Get
                Try
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.OpisColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Opis' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableTbmy_ImpDM_Dekr.OpisColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property DataImportu() As Date
            Get
                Try
                    ' DataImportu is ReadOnly, so it keeps whatever value it had when the row was
                    ' added.
                    Return CType(Me(Me.tableTbmy_ImpDM_Dekr.DataImportuColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'DataImportu' w tabeli 'Tbmy_ImpDM_Dekr' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableTbmy_ImpDM_Dekr.DataImportuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsLpNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.LpColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetLpNull()
            ' Allowed only while the row is detached, since Lp is ReadOnly. The column accepts
            ' DBNull, so the row can then be added without an Lp.
            Me(Me.tableTbmy_ImpDM_Dekr.LpColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDZK_OpisNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.DZK_OpisColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDZK_OpisNull()
            Me(Me.tableTbmy_ImpDM_Dekr.DZK_OpisColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.DataColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataNull()
            Me(Me.tableTbmy_ImpDM_Dekr.DataColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataDokumentuNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.DataDokumentuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataDokumentuNull()
            Me(Me.tableTbmy_ImpDM_Dekr.DataDokumentuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsKwotaNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.KwotaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetKwotaNull()
            ' Kwota is ReadOnly, so clearing it also throws ReadOnlyException once the row is in
            ' the table.
            Me(Me.tableTbmy_ImpDM_Dekr.KwotaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDokZrNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.DokZrColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDokZrNull()
            Me(Me.tableTbmy_ImpDM_Dekr.DokZrColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsKontoDebetNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.KontoDebetColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetKontoDebetNull()
            ' KontoDebet is writable, so this works on added rows, and the row's state records the
            ' change.
            Me(Me.tableTbmy_ImpDM_Dekr.KontoDebetColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsKontoCreditNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.KontoCreditColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetKontoCreditNull()
            Me(Me.tableTbmy_ImpDM_Dekr.KontoCreditColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsIdentyfikatorNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.IdentyfikatorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetIdentyfikatorNull()
            Me(Me.tableTbmy_ImpDM_Dekr.IdentyfikatorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsOpisNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.OpisColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetOpisNull()
            Me(Me.tableTbmy_ImpDM_Dekr.OpisColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsDataImportuNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Dekr.DataImportuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetDataImportuNull()
            ' DataImportu is ReadOnly, so clearing it succeeds only on a detached row.
            Me(Me.tableTbmy_ImpDM_Dekr.DataImportuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Tbmy_ImpDM_KontaRow
        Inherits Global.System.Data.DataRow

        Private tableTbmy_ImpDM_Konta As Tbmy_ImpDM_KontaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because only Tbmy_ImpDM_KontaDataTable.NewRowFromBuilder creates
            ' these rows.
            Me.tableTbmy_ImpDM_Konta = CType(Me.Table, Tbmy_ImpDM_KontaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property Konto() As String
            Get
                Try
                    ' This throws StrongTypingException on DBNull. Check IsKontoNull first.
                    Return CType(Me(Me.tableTbmy_ImpDM_Konta.KontoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Wartość z kolumny 'Konto' w tabeli 'Tbmy_ImpDM_Konta' to DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' A value over 30 characters throws ArgumentException. Shorter values can be set
                ' at any time, because Konto is not ReadOnly.
                Me(Me.tableTbmy_ImpDM_Konta.KontoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function IsKontoNull() As Boolean
            Return Me.IsNull(Me.tableTbmy_ImpDM_Konta.KontoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub SetKontoNull()
            ' This is the way to clear Konto explicitly. IsKontoNull then returns True, and the
            ' Konto getter throws.
            Me(Me.tableTbmy_ImpDM_Konta.KontoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class Tbmy_ImpDM_SrcRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row reference given to the constructor. Row returns it unchanged.
        ''' </summary>
        Private eventRow As Tbmy_ImpDM_SrcRow

        ''' <summary>
        ''' Copied from DataRowChangeEventArgs.Action, for example Add when the row entered the
        ''' table or Change for an edit.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As Tbmy_ImpDM_SrcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' This keeps a reference to the live row, not a copy, so later reads see the row's
            ' current values.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As Tbmy_ImpDM_SrcRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class Tbmy_ImpDM_DekrRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Like the Src event class, this keeps the live Dekr row, so a handler that reads it later
        ''' sees any values changed since the event.
        ''' </summary>
        Private eventRow As Tbmy_ImpDM_DekrRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As Tbmy_ImpDM_DekrRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As Tbmy_ImpDM_DekrRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Action says what happened to the row. During RowDeleting and RowDeleted it is
                ' Delete.
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
    Public Class Tbmy_ImpDM_KontaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Tbmy_ImpDM_KontaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New(ByVal row As Tbmy_ImpDM_KontaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' Holds the Konta row passed by the table's On overrides, which cast e.Row before
            ' constructing this object.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Row() As Tbmy_ImpDM_KontaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action captured at construction. It does not change if the row is
                ' modified later.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
