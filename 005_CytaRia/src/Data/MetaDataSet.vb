' Keeps the state of one record in an ADO.NET DataSet with two tables. Data holds a single record
' row with firm, context, main table name, key and a content DataSet that is loaded on demand
' through the data provider. MetaData holds navigation state for tables inside that content:
' current index, row filter and sort. MetaDataRow turns that state into a DataView and a selected
' DataRowView, building a child table's view from its parent's current row through nested
' relations. Filters on chart-kind child tables are rewritten by ChildRowFilterTransformer into
' aggregate columns on the parent. DataDataTable watches the main table's first-row PKEY, and the
' set relays that as MainTablePKeyChanged, subscribing in EndInit and in the serialization paths
' so every constructor reaches one of them.
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.Serialization
Imports Lib04
Imports Lib04.Common
Imports Lib04.Common.CommonFunctions
Imports System.Xml
Imports System.Text
Imports System.Text.RegularExpressions
Imports ObroFen
Imports CytaRia.Common

Namespace Data
  ''' <summary>
  ''' Typed set whose tableMetaData and tableData fields are kept pointing at the tables named
  ''' MetaData and Data in Tables. InitVars restores that after cloning, deserializing, reading XML
  ''' or removing a table. The XmlSchemaProvider attribute makes XML serialization describe this
  ''' type through GetTypedDataSetSchema.
  ''' </summary>
  <Global.System.Serializable(),
   Global.System.ComponentModel.DesignerCategoryAttribute("code"),
   Global.System.ComponentModel.ToolboxItem(True),
   Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),
   Global.System.Xml.Serialization.XmlRootAttribute("MetaDataSet"),
   Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>
  Friend Class MetaDataSet
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Cached MetaData table. It becomes Nothing once that table is removed, because SchemaChanged
    ''' re-runs InitVars and the name lookup then finds nothing.
    ''' </summary>
    Private tableMetaData As MetaDataDataTable

    ''' <summary>
    ''' Cached Data table, read by the Data property and therefore by AddHandler and RemoveHandler
    ''' when they manage the MainTablePKeyChanged subscription.
    ''' </summary>
    Private tableData As DataDataTable

    ''' <summary>
    ''' Starts as IncludeSchema, so serialization writes the schema, and the constructor and
    ''' ReadXmlSerializable rebuild the typed tables from it when reading.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds both empty tables between BeginInit and EndInit. Me.EndInit binds to the shadowing
    ''' EndInit further down, so this path also subscribes to Data.MainTablePKeyChanged. The
    ''' CollectionChanged handlers refresh the cached table fields whenever a table or relation is
    ''' removed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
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
    ''' Runtime-serialization constructor. For binary payloads only the table fields are rebound.
    ''' Otherwise the schema text stored in the payload is read with DTD processing prohibited. In
    ''' IncludeSchema mode the typed tables are recreated from the MetaData and Data tables of that
    ''' schema and the schema is merged in before any rows arrive; in the other mode the schema is
    ''' read straight into this set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
      MyBase.New(info, context, False)
      ' This is the shadowing IsBinarySerialized of this class; when it returns True it has
      ' already run InitVars(False) and AddHandler.
      If (Me.IsBinarySerialized(info, context) = True) Then
        Me.InitVars(False)
        Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
        Return
      End If
      ' The XmlSchema entry carries the schema as text; both branches below parse it with a fresh
      ' reader.
      Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
      If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        Dim schemaReader As New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
        schemaReader.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit
        ds.ReadXmlSchema(schemaReader)
        ' The typed table gets the schema table's settings but no columns here; the Merge below
        ' adds the columns, and InitVars then binds the typed column fields to them.
        If (Not (ds.Tables("MetaData")) Is Nothing) Then
          MyBase.Tables.Add(New MetaDataDataTable(ds.Tables("MetaData")))
        End If
        If (Not (ds.Tables("Data")) Is Nothing) Then
          MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
        End If
        ' InitClass is not run on this path, so the set-level name, namespace, locale and
        ' constraint settings are taken from the parsed schema instead.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' The schema-only set has no rows, so this Merge contributes columns and constraints;
        ' MissingSchemaAction.Add creates them inside the typed tables added above.
        Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars()
      Else
        Dim schemaReader As New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
        schemaReader.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit
        Me.ReadXmlSchema(schemaReader)
      End If
      ' Resolves to the private shadowing GetSerializationData, which loads the row data and then
      ' subscribes the key handler to the Data table now in place.
      Me.GetSerializationData(info, context)
      Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
      AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
      AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the MetaData table; Nothing when the set was rebuilt from a schema or XML
    ''' without a table of that name.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.Browsable(False),
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property MetaData() As MetaDataDataTable
      Get
        Return Me.tableMetaData
      End Get
    End Property

    ''' <summary>
    ''' Typed access to the Data table. AddHandler and RemoveHandler reach the table through this
    ''' property, as do Duplicate and the MetaData row filter code via the MetaDataDataTable.Content
    ''' getter.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.Browsable(False),
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
    Public ReadOnly Property Data() As DataDataTable
      Get
        Return Me.tableData
      End Get
    End Property

    ''' <summary>
    ''' Backed by a field, so Clone copies the mode explicitly instead of relying on the schema.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.BrowsableAttribute(True),
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
      Get
        Return Me._schemaSerializationMode
      End Get
      Set(ByVal value As Global.System.Data.SchemaSerializationMode)
        Me._schemaSerializationMode = value
      End Set
    End Property

    ''' <summary>
    ''' Hidden from designer serialization, in line with ShouldSerializeTables returning False; the
    ''' typed MetaData and Data properties give the same tables with their real types.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
      Get
        Return MyBase.Tables
      End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
      Get
        Return MyBase.Relations
      End Get
    End Property

    ''' <summary>
    ''' Base-class hook for rebuilding the typed schema. It repeats the InitClass setup, and
    ''' Me.EndInit again reaches the shadowing EndInit, which re-subscribes the key handler.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Sub InitializeDerivedDataSet()
      Me.BeginInit()
      Me.InitClass()
      Me.EndInit()
    End Sub

    ''' <summary>
    ''' The base clone produces a new MetaDataSet with copied schema, whose cached table and column
    ''' fields are then rebound with InitVars. The schema mode lives in a field, so it is copied by
    ''' hand. This method does not set Owner on the clone, which is why Duplicate is the way to keep
    ''' it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Overrides Function Clone() As Global.System.Data.DataSet
      Dim cln As MetaDataSet = CType(MyBase.Clone(), MetaDataSet)
      cln.InitVars()
      cln.SchemaSerializationMode = Me.SchemaSerializationMode
      Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function ShouldSerializeTables() As Boolean
      Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
      Return False
    End Function

    ''' <summary>
    ''' Reads this set from XML through IXmlSerializable. Both branches finish with InitVars, so the
    ''' cached fields follow whatever tables the XML produced.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
      ' Reset removes the tables InitClass created, so only tables present in the XML remain. The
      ' XML, schema and data together, is read into a plain DataSet, typed tables are created for
      ' MetaData and Data, and one Merge brings columns, constraints and rows in together.
      If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
        Me.Reset()
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ds.ReadXml(reader)
        If (Not (ds.Tables("MetaData")) Is Nothing) Then
          MyBase.Tables.Add(New MetaDataDataTable(ds.Tables("MetaData")))
        End If
        If (Not (ds.Tables("Data")) Is Nothing) Then
          MyBase.Tables.Add(New DataDataTable(ds.Tables("Data")))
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

    ''' <summary>
    ''' Writes this set's schema into memory and parses it back as an XmlSchema object. The rewind
    ''' to position 0 is needed because the writer leaves the stream at its end, where the reader
    ''' would find nothing.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
      Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
      Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
      stream.Position = 0
      Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Friend Overloads Sub InitVars()
      Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Looks both tables up by name and casts them to their typed classes; a same-named table of
    ''' another class would make the cast throw. With initTable False only the table fields are set,
    ''' as on the binary path, where each table's own deserialization constructor already bound its
    ''' columns.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
      Me.tableMetaData = CType(MyBase.Tables("MetaData"), MetaDataDataTable)
      If (initTable = True) Then
        If (Not (Me.tableMetaData) Is Nothing) Then
          Me.tableMetaData.InitVars()
        End If
      End If
      Me.tableData = CType(MyBase.Tables("Data"), DataDataTable)
      If (initTable = True) Then
        If (Not (Me.tableData) Is Nothing) Then
          Me.tableData.InitVars()
        End If
      End If
    End Sub

    ''' <summary>
    ''' Sets the dataset name, XML namespace and constraint enforcement that serialized XML and the
    ''' schema providers rely on, then creates and registers both tables. The namespace set here is
    ''' what GetTypedDataSetSchema uses for its any element and GetTypedTableSchema for its fixed
    ''' namespace attribute.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Sub InitClass()
      Me.DataSetName = "MetaDataSet"
      Me.Prefix = ""
      Me.Namespace = "http://tempuri.org/MetaDataSet.xsd"
      Me.EnforceConstraints = True
      Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
      Me.tableMetaData = New MetaDataDataTable()
      MyBase.Tables.Add(Me.tableMetaData)
      Me.tableData = New DataDataTable()
      MyBase.Tables.Add(Me.tableData)
    End Sub

    ''' <summary>
    ''' Returning False here and in ShouldSerializeData keeps designers from persisting the table
    ''' properties as separate values.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Function ShouldSerializeMetaData() As Boolean
      Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Function ShouldSerializeData() As Boolean
      Return False
    End Function

    ''' <summary>
    ''' Only removals are handled: a removed table would leave a cached field pointing at it, and
    ''' InitVars replaces it with the table now under that name or with Nothing. Paths that add
    ''' tables call InitVars themselves.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
      If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
        Me.InitVars()
      End If
    End Sub

    ''' <summary>
    ''' Schema provider used by XML serialization. It answers with a complex type holding one any
    ''' element from this set's namespace. The full set schema is added to xs, unless a schema with
    ''' the same target namespace and identical serialized text is already present, so repeated
    ''' calls do not register duplicates.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
      Dim ds As MetaDataSet = New MetaDataSet()
      Dim complexType As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
      Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
      Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
      any.Namespace = ds.Namespace
      sequence.Items.Add(any)
      complexType.Particle = sequence
      Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable()
      ' Existing schemas need comparing only when the target namespace is already in the set;
      ' otherwise the schema is added at once.
      If xs.Contains(dsSchema.TargetNamespace) Then
        Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Try
          Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
          dsSchema.Write(s1)
          Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator()
          Do While schemas.MoveNext()
            schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
            s2.SetLength(0)
            schema.Write(s2)
            ' The byte loop runs only when both serialized forms have the same length. It stops at
            ' the first differing byte or at the end of s1, and reaching the end returns without
            ' adding the schema.
            If (s1.Length = s2.Length) Then
              s1.Position = 0
              s2.Position = 0
              Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte() = s2.ReadByte()))
              Loop
              If (s1.Position = s1.Length) Then
                Return complexType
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
      Return complexType
    End Function

    ''' <summary>
    ''' Name prefix of the expression columns ChildRowFilterTransformer adds to parent tables; the
    ''' transformer also finds columns already carrying it, so they are reused rather than added
    ''' again.
    ''' </summary>
    Public Const csfiNoBerPrefix As String = "¤FINOBER_"
    ''' <summary>
    ''' Assigned only by the owner constructors; deserialization, Clone and GetTypedDataSetSchema
    ''' leave it Nothing. DataDataTable.Content passes its Activity and UId to the data provider,
    ''' and Duplicate hands it to the copy.
    ''' </summary>
    Public ReadOnly Owner As DataAccessManager

    ''' <summary>
    ''' MyClass.New runs this class's parameterless constructor, which builds the tables and
    ''' subscribes the key handler, before Owner is assigned.
    ''' </summary>
    Public Sub New(ByVal owner As DataAccessManager)
      MyClass.New()
      Me.Owner = owner
    End Sub

    ''' <summary>
    ''' True while Data_MainTablePKeyChanged is attached to Data.MainTablePKeyChanged, so repeated
    ''' calls to AddHandler leave one subscription.
    ''' </summary>
    Private _handlerValid As Boolean = False

    ''' <summary>
    ''' Adds the single Data row at once. Adding it raises RowChanged in DataDataTable, which looks
    ''' up mainTableName in content and starts watching its PKEY column. E.g. mainTableName Orders
    ''' with content holding an Orders table: editing PKEY in Orders row 0 to a value other than
    ''' pKey raises MainTablePKeyChanged on this set.
    ''' </summary>
    Public Sub New(ByVal owner As DataAccessManager, ByVal firm As String, ByVal context As String, ByVal mainTableName As String, ByVal pKey As String, ByVal content As DataSet)
      MyClass.New(owner)
      Data.AddDataRow(firm, context, mainTableName, pKey, content)
    End Sub

    ''' <summary>
    ''' Unsubscribes first, so EndInit, IsBinarySerialized and GetSerializationData may each call
    ''' this during one construction without stacking subscriptions on the current Data table.
    ''' </summary>
    Private Sub [AddHandler]()
      [RemoveHandler]()
      AddHandler Data.MainTablePKeyChanged, AddressOf Data_MainTablePKeyChanged
      _handlerValid = True
    End Sub

    ''' <summary>
    ''' Guarded by the flag so the flag and the actual subscription stay in step.
    ''' </summary>
    Private Sub [RemoveHandler]()
      If _handlerValid Then
        RemoveHandler Data.MainTablePKeyChanged, AddressOf Data_MainTablePKeyChanged
        _handlerValid = False
      End If
    End Sub

    ''' <summary>
    ''' Shadows rather than overrides, so only calls made through a MetaDataSet reference, such as
    ''' Me.EndInit inside this class, reach it and subscribe the key handler. A call through a plain
    ''' DataSet reference runs only the base EndInit.
    ''' </summary>
    Public Shadows Sub EndInit()
      MyBase.EndInit()
      [AddHandler]()
    End Sub

    ''' <summary>
    ''' Shadowing lets the serialization constructor's Me.GetSerializationData reach this version,
    ''' which subscribes the key handler after the base has loaded the rows.
    ''' </summary>
    Private Shadows Sub GetSerializationData(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
      MyBase.GetSerializationData(info, context)
      [AddHandler]()
    End Sub

    ''' <summary>
    ''' Besides answering the question, a True result rebinds the table fields and subscribes the
    ''' key handler; the constructor then repeats InitVars(False) and attaches the CollectionChanged
    ''' handlers.
    ''' </summary>
    Private Shadows Function IsBinarySerialized(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext) As Boolean
      If MyBase.IsBinarySerialized(info, context) Then
        InitVars(False)
        [AddHandler]()
        Return True
      End If
      Return False
    End Function
    ''' <summary>
    ''' Builds a new set with the same Owner and the values of the Data row. Content is read through
    ''' Data.Content, so it can trigger the provider load first; the object it returns is passed on
    ''' without being copied here, so both sets then hold the same content DataSet. Navigation state
    ''' in MetaData is not carried over.
    ''' </summary>
    Public Function Duplicate() As CytaRia.Data.MetaDataSet
      Return New CytaRia.Data.MetaDataSet(Owner, Data.Firm, Data.Context, Data.MainTableName, Data.PKey, Data.Content)
    End Function

    ''' <summary>
    ''' Re-raised from DataDataTable.MainTablePKeyChanged with this set as sender, so listeners
    ''' subscribe to the set rather than the inner table.
    ''' </summary>
    Public Event MainTablePKeyChanged As EventHandler
    Private Sub Data_MainTablePKeyChanged(sender As Object, e As EventArgs)
      RaiseEvent MainTablePKeyChanged(Me, e)
    End Sub

    ''' <summary>
    ''' One row per content table, keyed by TableName, holding that table's navigation state. Rows
    ''' are normally obtained through the Row property, which creates them on demand.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
    Public Class MetaDataDataTable
      Inherits Global.System.Data.TypedTableBase(Of MetaDataRow)

      ''' <summary>
      ''' Column fields are bound by InitClass for new tables and by name in InitVars after cloning
      ''' or deserialization; MetaDataRow reads and writes its values through them.
      ''' </summary>
      Private columnTableName As Global.System.Data.DataColumn

      Private columnCurrentIndex As Global.System.Data.DataColumn

      Private columnCurrentRowFilter As Global.System.Data.DataColumn

      Private columnCurrentSort As Global.System.Data.DataColumn

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub New()
        MyBase.New()
        Me.TableName = "MetaData"
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
      End Sub

      ''' <summary>
      ''' Copy constructor used while deserializing. It takes the table name, and only those case,
      ''' locale and namespace settings that differ from the source's DataSet, so matching ones keep
      ''' inheriting from this set. No columns are created here; the later Merge supplies them.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New()
        Me.TableName = table.TableName
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
          Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
          Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
          Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
      End Sub

      ''' <summary>
      ''' Binary deserialization: the base restores columns and rows, and InitVars binds the column
      ''' fields to them by name.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        Me.InitVars()
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property TableNameColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnTableName
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property CurrentIndexColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnCurrentIndex
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property CurrentRowFilterColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnCurrentRowFilter
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property CurrentSortColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnCurrentSort
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
       Global.System.ComponentModel.Browsable(False)>
      Public ReadOnly Property Count() As Integer
        Get
          Return Me.Rows.Count
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Default Public ReadOnly Property Item(ByVal index As Integer) As MetaDataRow
        Get
          Return CType(Me.Rows(index), MetaDataRow)
        End Get
      End Property

      ''' <summary>
      ''' Typed counterparts of the base row events; the On overrides below raise them after the
      ''' base handlers have run.
      ''' </summary>
      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event MetaDataRowChanging As MetaDataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event MetaDataRowChanged As MetaDataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event MetaDataRowDeleting As MetaDataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event MetaDataRowDeleted As MetaDataRowChangeEventHandler

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overloads Sub AddMetaDataRow(ByVal row As MetaDataRow)
        Me.Rows.Add(row)
      End Sub

      ''' <summary>
      ''' Values are assigned positionally through ItemArray, so the argument order must match the
      ''' column order of InitClass: TableName, CurrentIndex, CurrentRowFilter, CurrentSort. A
      ''' TableName already present violates the PKey constraint when the row is added.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overloads Function AddMetaDataRow(ByVal TableName As String, ByVal CurrentIndex As Integer, ByVal CurrentRowFilter As String, ByVal CurrentSort As String) As MetaDataRow
        Dim rowMetaDataRow As MetaDataRow = CType(Me.NewRow(), MetaDataRow)
        Dim columnValuesArray() As Object = New Object() {TableName, CurrentIndex, CurrentRowFilter, CurrentSort}
        rowMetaDataRow.ItemArray = columnValuesArray
        Me.Rows.Add(rowMetaDataRow)
        Return rowMetaDataRow
      End Function

      ''' <summary>
      ''' Rows.Find works through the primary key set by the PKey constraint in InitClass; a name
      ''' with no row gives Nothing.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function FindByTableName(ByVal TableName As String) As MetaDataRow
        Return CType(Me.Rows.Find(New Object() {TableName}), MetaDataRow)
      End Function

      ''' <summary>
      ''' The base clone creates its instance through CreateInstance; InitVars then binds the copy's
      ''' column fields.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As MetaDataDataTable = CType(MyBase.Clone(), MetaDataDataTable)
        cln.InitVars()
        Return cln
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New MetaDataDataTable()
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub InitVars()
        Me.columnTableName = MyBase.Columns("TableName")
        Me.columnCurrentIndex = MyBase.Columns("CurrentIndex")
        Me.columnCurrentRowFilter = MyBase.Columns("CurrentRowFilter")
        Me.columnCurrentSort = MyBase.Columns("CurrentSort")
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Private Sub InitClass()
        Me.columnTableName = New Global.System.Data.DataColumn("TableName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnTableName)
        Me.columnCurrentIndex = New Global.System.Data.DataColumn("CurrentIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnCurrentIndex)
        Me.columnCurrentRowFilter = New Global.System.Data.DataColumn("CurrentRowFilter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnCurrentRowFilter)
        Me.columnCurrentSort = New Global.System.Data.DataColumn("CurrentSort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnCurrentSort)
        ' The unique constraint with isPrimaryKey True makes TableName the primary key that
        ' FindByTableName needs. CurrentIndex cannot be null and defaults to 0, so a fresh row
        ' selects the first visible row; filter and sort stay nullable, and null means no filter
        ' or no sort.
        Me.Constraints.Add(New Global.System.Data.UniqueConstraint("PKey", New Global.System.Data.DataColumn() {Me.columnTableName}, True))
        Me.columnTableName.AllowDBNull = False
        Me.columnTableName.Unique = True
        Me.columnCurrentIndex.AllowDBNull = False
        Me.columnCurrentIndex.DefaultValue = CType(0, Integer)
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function NewMetaDataRow() As MetaDataRow
        Return CType(Me.NewRow(), MetaDataRow)
      End Function

      ''' <summary>
      ''' Makes every row this table creates a MetaDataRow, which the casts in Item, NewMetaDataRow
      ''' and the row event overrides depend on.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New MetaDataRow(builder)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(MetaDataRow)
      End Function

      ''' <summary>
      ''' The base handlers run first; the typed event is raised only when someone has subscribed,
      ''' tested through the event's hidden delegate field. The three other overrides follow the
      ''' same pattern.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
        If (Not (Me.MetaDataRowChangedEvent) Is Nothing) Then
          RaiseEvent MetaDataRowChanged(Me, New MetaDataRowChangeEvent(CType(e.Row, MetaDataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
        If (Not (Me.MetaDataRowChangingEvent) Is Nothing) Then
          RaiseEvent MetaDataRowChanging(Me, New MetaDataRowChangeEvent(CType(e.Row, MetaDataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
        If (Not (Me.MetaDataRowDeletedEvent) Is Nothing) Then
          RaiseEvent MetaDataRowDeleted(Me, New MetaDataRowChangeEvent(CType(e.Row, MetaDataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
        If (Not (Me.MetaDataRowDeletingEvent) Is Nothing) Then
          RaiseEvent MetaDataRowDeleting(Me, New MetaDataRowChangeEvent(CType(e.Row, MetaDataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub RemoveMetaDataRow(ByVal row As MetaDataRow)
        Me.Rows.Remove(row)
      End Sub

      ''' <summary>
      ''' Schema provider for this table on its own: the complex type allows any number of schema
      ''' elements followed by one element from the diffgram namespace, both validated laxly, plus
      ''' fixed namespace and tableTypeName attributes naming this class. The set's schema is added
      ''' to xs with the same duplicate check as GetTypedDataSetSchema.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim complexType As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' A temporary MetaDataSet supplies the namespace value and the schema text.
        Dim ds As MetaDataSet = New MetaDataSet()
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
        complexType.Attributes.Add(attribute1)
        Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute2.Name = "tableTypeName"
        attribute2.FixedValue = "MetaDataDataTable"
        complexType.Attributes.Add(attribute2)
        complexType.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable()
        If xs.Contains(dsSchema.TargetNamespace) Then
          Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
          Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
          Try
            Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
            dsSchema.Write(s1)
            Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator()
            Do While schemas.MoveNext()
              schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
              s2.SetLength(0)
              schema.Write(s2)
              If (s1.Length = s2.Length) Then
                s1.Position = 0
                s2.Position = 0
                Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte() = s2.ReadByte()))
                Loop
                If (s1.Position = s1.Length) Then
                  Return complexType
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
        Return complexType
      End Function

      ''' <summary>
      ''' Delegates to the owning MetaDataSet's Data.Content, which may load content through the
      ''' provider. A table outside a MetaDataSet gets a new empty DataSet on every call, so nothing
      ''' put into that result is kept.
      ''' </summary>
      Public ReadOnly Property Content As DataSet
        Get
          If TypeOf DataSet Is MetaDataSet Then
            Return DirectCast(DataSet, MetaDataSet).Data.Content
          End If
          Return New System.Data.DataSet
        End Get
      End Property

      ''' <summary>
      ''' Returns the navigation row for tableName, creating one with index 0 when none exists. A
      ''' new row is added to the table only when the content actually holds that table; otherwise a
      ''' detached row is returned and a fresh one is made on the next call. E.g. Row with Orders,
      ''' when the content has an Orders table, adds and keeps a row; Row with Nothing returns a
      ''' detached row whose TableName is an empty string.
      ''' </summary>
      Public ReadOnly Property Row(ByVal tableName As String) As MetaDataRow
        Get
          Dim result As MetaDataRow = Nothing
          If tableName IsNot Nothing Then result = FindByTableName(tableName)
          If result Is Nothing Then
            Dim table As System.Data.DataTable = Nothing
            If tableName IsNot Nothing Then table = Me.Content.Tables(tableName)
            result = NewMetaDataRow()
            result.CurrentIndex = 0
            result.TableName = If(tableName, "")
            If table IsNot Nothing Then
              Rows.Add(result)
            End If
          End If
          Return result
        End Get
      End Property

    End Class

    ''' <summary>
    ''' Holds the record the set describes; only the first row counts, and Row creates it on demand.
    ''' Besides the stored columns it keeps the content's main table in _dtMain, so that edits to
    ''' that table's first-row PKEY can be reported.
    ''' </summary>
    <Global.System.Serializable(),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
    Public Class DataDataTable
      Inherits Global.System.Data.TypedTableBase(Of DataRow)

      Private columnFirm As Global.System.Data.DataColumn

      Private columnContext As Global.System.Data.DataColumn

      Private columnMainTableName As Global.System.Data.DataColumn

      Private columnPKey As Global.System.Data.DataColumn

      Private columnContent As Global.System.Data.DataColumn

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub New()
        MyBase.New()
        Me.TableName = "Data"
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
      End Sub

      ''' <summary>
      ''' Same deserialization copy constructor as in MetaDataDataTable: settings only, while
      ''' columns arrive later through Merge.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New()
        Me.TableName = table.TableName
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
          Me.CaseSensitive = table.CaseSensitive
        End If
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
          Me.Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
          Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
        Me.InitVars()
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property FirmColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnFirm
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property ContextColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnContext
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property MainTableNameColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnMainTableName
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property PKeyColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnPKey
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property ContentColumn() As Global.System.Data.DataColumn
        Get
          Return Me.columnContent
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
       Global.System.ComponentModel.Browsable(False)>
      Public ReadOnly Property Count() As Integer
        Get
          Return Me.Rows.Count
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Default Public ReadOnly Property Item(ByVal index As Integer) As DataRow
        Get
          Return CType(Me.Rows(index), DataRow)
        End Get
      End Property

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event DataRowChanging As DataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event DataRowChanged As DataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event DataRowDeleting As DataRowChangeEventHandler

      <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Event DataRowDeleted As DataRowChangeEventHandler

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overloads Sub AddDataRow(ByVal row As DataRow)
        Me.Rows.Add(row)
      End Sub

      ''' <summary>
      ''' Positional like AddMetaDataRow, in the order Firm, Context, MainTableName, PKey, Content.
      ''' Adding the row raises RowChanged with the Add action, and OnDataRowChanged then points
      ''' _dtMain at the main table when this is the first row.
      ''' </summary>
      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overloads Function AddDataRow(ByVal Firm As String, ByVal Context As String, ByVal MainTableName As String, ByVal PKey As String, ByVal Content As Global.System.Data.DataSet) As DataRow
        Dim rowDataRow As DataRow = CType(Me.NewRow(), DataRow)
        Dim columnValuesArray() As Object = New Object() {Firm, Context, MainTableName, PKey, Content}
        rowDataRow.ItemArray = columnValuesArray
        Me.Rows.Add(rowDataRow)
        Return rowDataRow
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Overrides Function Clone() As Global.System.Data.DataTable
        Dim cln As DataDataTable = CType(MyBase.Clone(), DataDataTable)
        cln.InitVars()
        Return cln
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New DataDataTable()
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub InitVars()
        Me.columnFirm = MyBase.Columns("Firm")
        Me.columnContext = MyBase.Columns("Context")
        Me.columnMainTableName = MyBase.Columns("MainTableName")
        Me.columnPKey = MyBase.Columns("PKey")
        Me.columnContent = MyBase.Columns("Content")
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Private Sub InitClass()
        Me.columnFirm = New Global.System.Data.DataColumn("Firm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnFirm)
        Me.columnContext = New Global.System.Data.DataColumn("Context", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnContext)
        Me.columnMainTableName = New Global.System.Data.DataColumn("MainTableName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnMainTableName)
        Me.columnPKey = New Global.System.Data.DataColumn("PKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnPKey)
        ' Content stores a whole DataSet object in the row. No column here has constraints, so any
        ' of the five may be null, which the wrapper properties further down turn into defaults.
        Me.columnContent = New Global.System.Data.DataColumn("Content", GetType(Global.System.Data.DataSet), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(Me.columnContent)
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function NewDataRow() As DataRow
        Return CType(Me.NewRow(), DataRow)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New DataRow(builder)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(DataRow)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
        If (Not (Me.DataRowChangedEvent) Is Nothing) Then
          RaiseEvent DataRowChanged(Me, New DataRowChangeEvent(CType(e.Row, DataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
        If (Not (Me.DataRowChangingEvent) Is Nothing) Then
          RaiseEvent DataRowChanging(Me, New DataRowChangeEvent(CType(e.Row, DataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
        If (Not (Me.DataRowDeletedEvent) Is Nothing) Then
          RaiseEvent DataRowDeleted(Me, New DataRowChangeEvent(CType(e.Row, DataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
        If (Not (Me.DataRowDeletingEvent) Is Nothing) Then
          RaiseEvent DataRowDeleting(Me, New DataRowChangeEvent(CType(e.Row, DataRow), e.Action))
        End If
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub RemoveDataRow(ByVal row As DataRow)
        Me.Rows.Remove(row)
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim complexType As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim ds As MetaDataSet = New MetaDataSet()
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
        complexType.Attributes.Add(attribute1)
        Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute2.Name = "tableTypeName"
        attribute2.FixedValue = "DataDataTable"
        complexType.Attributes.Add(attribute2)
        complexType.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable()
        If xs.Contains(dsSchema.TargetNamespace) Then
          Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
          Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
          Try
            Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
            dsSchema.Write(s1)
            Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator()
            Do While schemas.MoveNext()
              schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
              s2.SetLength(0)
              schema.Write(s2)
              If (s1.Length = s2.Length) Then
                s1.Position = 0
                s2.Position = 0
                Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte() = s2.ReadByte()))
                Loop
                If (s1.Position = s1.Length) Then
                  Return complexType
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
        Return complexType
      End Function

      ''' <summary>
      ''' Creates the record row on first use with Context NONE, MainTableName Main, an empty PKey
      ''' and an empty content DataSet, with Firm passed as Nothing. Adding it runs SetMainTable,
      ''' which leaves _dtMain Nothing because the new DataSet has no tables. Rows after the first
      ''' are never read by the properties that go through Row.
      ''' </summary>
      Public ReadOnly Property Row As DataRow
        Get
          If Rows.Count = 0 Then AddDataRow(Nothing, "NONE", "Main", "", New System.Data.DataSet)
          Return DirectCast(Rows(0), DataRow)
        End Get
      End Property

      ''' <summary>
      ''' Loads content on first use. When the row's Content is null, a data provider is configured
      ''' and this table sits in a MetaDataSet, it reads the document through ReadDataDocument with
      ''' the set's Owner and stores the document's Data as Content. Storing it raises
      ''' ColumnChanged, which repoints _dtMain. An exception during the read, including the one a
      ''' missing Owner causes at manager.Activity, is discarded and leaves Content null.
      ''' </summary>
      Public ReadOnly Property Content As DataSet
        Get
          Dim currentRow As DataRow = Row
          Dim provider As CytaRia.Contracts.IDataProvider = CytaRia.Common.CommonFunctions.DataProvider
          If currentRow.IsContentNull() AndAlso provider IsNot Nothing Then
            ' TryCast gives Nothing for a standalone table or one inside another DataSet; no load
            ' is tried then.
            Dim owningSet As MetaDataSet = TryCast(Me.DataSet, MetaDataSet)
            If owningSet IsNot Nothing Then
              Try
                Dim manager As DataAccessManager = owningSet.Owner
                Dim document As CytaRia.Interop.WFDataDocument = ReadDataDocument(provider, manager)
                Dim loadedContent As DataSet = If(document Is Nothing, Nothing, document.Data)
                If loadedContent IsNot Nothing Then currentRow.Content = loadedContent
              Catch ex As Exception
              End Try
            End If
            ' If nothing was stored, the row's EmptyContent is returned and Content stays null, so
            ' the next access tries the load again.
            If currentRow.IsContentNull() Then Return currentRow.EmptyContent
          End If
          ' With no provider and a null Content, this reads the null column, and the typed Content
          ' getter throws StrongTypingException.
          Return currentRow.Content
        End Get
      End Property

      ''' <summary>
      ''' Reads by the record's Firm, Context and PKey together with the manager's Activity and UId;
      ''' the other two arguments are fixed to False and an empty string.
      ''' </summary>
      Private Function ReadDataDocument(provider As CytaRia.Contracts.IDataProvider, manager As DataAccessManager) As CytaRia.Interop.WFDataDocument
        Return provider.ReadDataDocument(manager.Activity, Firm, Context, PKey, False, "", manager.UId)
      End Function

      ''' <summary>
      ''' A null Context reads as NONE, the same value Row writes for a fresh record; MainTableName
      ''' and PKey below likewise default to Main and an empty string.
      ''' </summary>
      Public ReadOnly Property Context As String
        Get
          Dim currentRow As DataRow = Row
          Return If(currentRow.IsContextNull(), "NONE", currentRow.Context)
        End Get
      End Property

      ''' <summary>
      ''' Unlike the other wrappers, a null Firm gives Nothing rather than a default string.
      ''' </summary>
      Public ReadOnly Property Firm As String
        Get
          Dim currentRow As DataRow = Row
          Return If(currentRow.IsFirmNull(), Nothing, currentRow.Firm)
        End Get
      End Property

      Public ReadOnly Property MainTableName As String
        Get
          Dim currentRow As DataRow = Row
          Return If(currentRow.IsMainTableNameNull(), "Main", currentRow.MainTableName)
        End Get
      End Property

      ''' <summary>
      ''' PKEY of the first row of the tracked main table, read through NVL with Nothing as its last
      ''' argument; Nothing when no main table is tracked or it has no rows.
      ''' </summary>
      Public ReadOnly Property MainTablePKey As String
        Get
          Return CStr(If(_dtMain IsNot Nothing AndAlso _dtMain.Rows.Count <> 0, NVL(_dtMain.Rows(0), "PKEY", Nothing), Nothing))
        End Get
      End Property

      Public ReadOnly Property PKey As String
        Get
          Dim currentRow As DataRow = Row
          Return If(currentRow.IsPKeyNull(), "", currentRow.PKey)
        End Get
      End Property

      ''' <summary>
      ''' Content without the provider load or the empty fallback; Nothing when the column is null.
      ''' </summary>
      Private ReadOnly Property RawContent As DataSet
        Get
          Dim currentRow As DataRow = Row
          Return If(currentRow.IsContentNull(), Nothing, currentRow.Content)
        End Get
      End Property

      ''' <summary>
      ''' Main table of the current content, found by MainTableName. WithEvents attaches
      ''' _dtMain_ColumnChanged to whichever table is assigned and detaches it from the previous one
      ''' on reassignment.
      ''' </summary>
      Private WithEvents _dtMain As DataTable

      ''' <summary>
      ''' Handles this table's own RowChanged. Only additions are handled here; a new Content value
      ''' on an existing row arrives through OnColumnChanged.
      ''' </summary>
      Private Sub OnDataRowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs) Handles Me.RowChanged
        If e.Action = DataRowAction.Add Then SetMainTable(DirectCast(e.Row, DataRow))
      End Sub

      ''' <summary>
      ''' A new Content value means a new main table to watch, so SetMainTable runs again. Changing
      ''' other columns, MainTableName included, does not re-resolve _dtMain.
      ''' </summary>
      Protected Overrides Sub OnColumnChanged(ByVal e As DataColumnChangeEventArgs)
        MyBase.OnColumnChanged(e)
        If e.Column Is columnContent Then SetMainTable(DirectCast(e.Row, DataRow))
      End Sub

      ''' <summary>
      ''' Only the first row drives _dtMain, matching Row. E.g. Content set to a DataSet holding a
      ''' Main table while MainTableName is null makes _dtMain that Main table; a null Content or a
      ''' missing table makes it Nothing and ends the key watch.
      ''' </summary>
      Private Sub SetMainTable(ByVal changedRow As DataRow)
        If Rows.Count > 0 Then
          Dim firstRow As DataRow = DirectCast(Rows(0), DataRow)
          If firstRow Is changedRow Then
            Dim mainContent As DataSet = If(firstRow.IsContentNull(), Nothing, firstRow.Content)
            _dtMain = If(mainContent Is Nothing, Nothing, mainContent.Tables(MainTableName))
          End If
        End If
      End Sub

      ''' <summary>
      ''' Reacts only to the PKEY column of the main table's first row, and only when the new value
      ''' differs from the stored PKey. E.g. stored key 100 and PKEY edited to 101 raises
      ''' MainTablePKeyChanged, while writing 100 back does not. A main table without a PKEY column
      ''' never matches.
      ''' </summary>
      Private Sub _dtMain_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles _dtMain.ColumnChanged
        If e.Column Is _dtMain.Columns("PKEY") AndAlso e.Row Is _dtMain.Rows(0) AndAlso NVL(e.Row, e.Column, Nothing) <> PKey Then
          RaiseEvent MainTablePKeyChanged(Me, New EventArgs)
        End If
      End Sub

      ''' <summary>
      ''' MetaDataSet handles this and re-raises it with the set as sender.
      ''' </summary>
      Public Event MainTablePKeyChanged As EventHandler

      ''' <summary>
      ''' Adopts the main table's current key as the record key, so later edits are compared against
      ''' it. Without a tracked main table or rows, MainTablePKey is Nothing and that is what gets
      ''' written.
      ''' </summary>
      Public Sub CommitMainTablePKey()
        Row.PKey = MainTablePKey
      End Sub

      ''' <summary>
      ''' Writes the stored key back into the main table's first row. The write raises
      ''' ColumnChanged, but the value now equals PKey, so _dtMain_ColumnChanged raises no event.
      ''' Does nothing without a tracked table, a row or a PKEY column.
      ''' </summary>
      Public Sub RollbackMainTablePKey()
        If _dtMain IsNot Nothing AndAlso _dtMain.Rows.Count > 0 Then
          Dim pkeyColumn As DataColumn = _dtMain.Columns("PKEY")
          If pkeyColumn IsNot Nothing Then _dtMain.Rows(0)(pkeyColumn) = PKey
        End If
      End Sub

    End Class

    ''' <summary>
    ''' Navigation state for one content table. Besides the stored columns it caches a DataView over
    ''' the table and the selected DataRowView, and for a table that is the child of a nested
    ''' relation also the parent's MetaDataRow and that parent's row view. The cache is refreshed
    ''' through UpdateCurrentRowView whenever index, filter, sort, the view's list or the parent's
    ''' selection changes.
    ''' </summary>
    Public Class MetaDataRow
      Inherits Global.System.Data.DataRow

      Private tableMetaData As MetaDataDataTable

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableMetaData = CType(Me.Table, MetaDataDataTable)
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property TableName() As String
        Get
          Return CType(Me(Me.tableMetaData.TableNameColumn), String)
        End Get
        Set(ByVal value As String)
          Me(Me.tableMetaData.TableNameColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsCurrentRowFilterNull() As Boolean
        Return Me.IsNull(Me.tableMetaData.CurrentRowFilterColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetCurrentRowFilterNull()
        Me(Me.tableMetaData.CurrentRowFilterColumn) = Global.System.Convert.DBNull
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsCurrentSortNull() As Boolean
        Return Me.IsNull(Me.tableMetaData.CurrentSortColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetCurrentSortNull()
        Me(Me.tableMetaData.CurrentSortColumn) = Global.System.Convert.DBNull
      End Sub

      ''' <summary>
      ''' Private, but raised and handled across instances of this class: a child row's _parentRow
      ''' handler listens to the parent row's instance.
      ''' </summary>
      Private Event CurrentRowViewChanged(ByVal sender As Object, ByVal e As EventArgs)

      ''' <summary>
      ''' Last selected row view; compared by underlying row to decide whether CurrentRowViewChanged
      ''' fires.
      ''' </summary>
      Private _currentRowView As DataRowView

      '** Aktuell zu verwendende DataView für die Tabellen, on demand erzeugt
      Private WithEvents _dataView As DataView

      ''' <summary>
      ''' Parent row view the child DataView was created from; in the checkChanges path it is
      ''' compared with the parent's current row view to tell whether the child view must be
      ''' recreated.
      ''' </summary>
      Private _parentRowView As DataRowView

      ''' <summary>
      ''' Set only when the table is the child of a nested relation. WithEvents lets the parent's
      ''' selection changes reset this row's index.
      ''' </summary>
      Private WithEvents _parentRow As MetaDataRow

      ''' <summary>
      ''' The Static EventArgs is kept per row instance and reused for every raise.
      ''' </summary>
      Private Sub RaiseCurrentRowViewChangedEvent()
        Static e As New EventArgs
        RaiseEvent CurrentRowViewChanged(Me, e)
      End Sub

      ''' <summary>
      ''' Position within the filtered, sorted view, not within the table; read through NVL with 0
      ''' as its last argument. The setter skips unchanged values, otherwise stores and refreshes.
      ''' E.g. index 2 with five visible rows selects the third; index 7 leaves CurrentRowView
      ''' Nothing.
      ''' </summary>
      Public Property CurrentIndex() As Integer
        Get
          Return CInt(NVL(Me, tableMetaData.CurrentIndexColumn, 0))
        End Get
        Set(ByVal value As Integer)
          If value = CurrentIndex Then Return
          Me(tableMetaData.CurrentIndexColumn) = value
          UpdateCurrentRowView()
        End Set
      End Property

      ''' <summary>
      ''' A chart-kind table is not filtered itself: its filter is folded into the parent's
      ''' EvaluatedRowFilter, so setting it refreshes the parent row's view when one is known. Any
      ''' other table, or a name without a table in the content, refreshes this row's own view.
      ''' </summary>
      Public Property CurrentRowFilter() As String
        Get
          Return CStr(NVL(Me, tableMetaData.CurrentRowFilterColumn, Nothing))
        End Get
        Set(ByVal value As String)
          ' In VB, Nothing and an empty string compare equal here, so switching between them
          ' counts as no change.
          If value = CurrentRowFilter Then Return

          Dim content As DataSet = tableMetaData.Content
          Dim wfTable As DataTable = If(TableName = "", Nothing, content.Tables(TableName))

          Me(tableMetaData.CurrentRowFilterColumn) = value

          ' In case of a child table: update the master!
          If wfTable Is Nothing OrElse TableKind(wfTable) <> PatConstants.enumTableKind.chart Then
            UpdateCurrentRowView()
          Else
            If _parentRow IsNot Nothing Then _parentRow.UpdateCurrentRowView()
          End If
        End Set
      End Property

      ''' <summary>
      ''' Builds the filter actually applied to the DataView: the row's own filter with references
      ''' to chart-kind children rewritten, in parentheses, then each chart child's own filter
      ''' rewritten against this table and joined with And. Gives Nothing for chart-kind or unknown
      ''' tables and an empty string when no filter applies. E.g. own filter A = 1 and chart child
      ''' Status filtered by VALUEDB = 'x' give (A = 1) And (P = 'x'), where P is the prefix
      ''' constant followed by Status.VALUEDB.
      ''' </summary>
      Public ReadOnly Property EvaluatedRowFilter As String
        Get
          Dim content As DataSet = tableMetaData.Content
          Dim wfTable As DataTable = If(TableName = "", Nothing, content.Tables(TableName))
          If wfTable Is Nothing OrElse TableKind(wfTable) = PatConstants.enumTableKind.chart Then Return Nothing

          Dim result As New StringBuilder
          Dim filter As String = CurrentRowFilter
          If Not String.IsNullOrEmpty(filter) Then
            ' translate relation name to child filter 
            Dim relations As New Dictionary(Of String, DataRelation)(StringComparer.InvariantCultureIgnoreCase)
            ' Records each chart child relation under its child table name, case-insensitively,
            ' while producing its regex pattern through CreateRegExPattern. Two such relations
            ' with the same child table name make Dictionary.Add throw.
            Dim registerRelation As Func(Of DataRelation, String) =
              Function(ByVal childRelation As DataRelation) As String
                Dim childTableName As String = childRelation.ChildTable.TableName
                relations.Add(childTableName, childRelation)
                Return CreateRegExPattern(childTableName)
              End Function
            ' relation Names
            Dim validNames As String() =
              (From relation As DataRelation In wfTable.ChildRelations
               Where TableKind(relation.ChildTable) = PatConstants.enumTableKind.chart
               Select registerRelation(relation)).ToArray
            If (validNames.Length > 0) Then
              ' Alternatives are tried in order, so quoted literals are matched whole and kept. A
              ' child table name, optionally followed by .ID or .VALUE plus DB or digits, counts
              ' only at line end or before whitespace or =. A bare name means VALUEDB: Status =
              ' 'x' becomes the prefix followed by Status.VALUEDB, then = 'x'.
              Dim relationRegex As New Regex("('[^']*'|(?<TableName>" & String.Join("|", validNames) & ")(\.(?<FieldName>(ID|VALUE)(DB|\d*)))?($|(?=[\s\=])))", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
              filter = relationRegex.Replace(filter,
                Function(ByVal found As Match) As String
                  Dim rowValue As String = found.Value
                  If rowValue.StartsWith("'") Then Return rowValue
                  Return New ChildRowFilterTransformer(relations(found.Groups("TableName").Value)).Transform(If(found.Groups("FieldName").Success, found.Groups("FieldName").Value, "VALUEDB"))
                End Function)
            End If
            ' The own filter is wrapped in parentheses so the child terms appended with And cannot
            ' change how it groups.
            result.Append("(" & filter & ")")
          End If

          ' Only chart-kind children with a non-empty filter on their own MetaData row contribute.
          ' FindByTableName is used, so no row is created here for a child that has none.
          For Each relation As DataRelation In wfTable.ChildRelations
            If TableKind(relation.ChildTable) <> PatConstants.enumTableKind.chart Then Continue For
            Dim r As MetaDataRow = DirectCast(Table, MetaDataDataTable).FindByTableName(relation.ChildTable.TableName)
            Dim childFilter As String = If(r Is Nothing, Nothing, r.CurrentRowFilter)
            ' Nothing compares equal to an empty string in VB, so this skips children without a
            ' row as well as those with an empty filter.
            If childFilter = "" Then Continue For
            Dim trans As New ChildRowFilterTransformer(relation)
            ' The first term is appended without parentheses; when the own filter was empty, the
            ' first child term starts the result.
            If result.Length = 0 Then
              result.Append(trans.Transform(childFilter))
            Else
              result.Append(" And (" & trans.Transform(childFilter) & ")")
            End If
          Next
          Return result.ToString
        End Get
      End Property

      ''' <summary>
      ''' The stored text becomes the DataView Sort, and null means unsorted. Unchanged values
      ''' return early; others refresh the view.
      ''' </summary>
      Public Property CurrentSort() As String
        Get
          Return CStr(NVL(Me, tableMetaData.CurrentSortColumn, Nothing))
        End Get
        Set(ByVal value As String)
          If value = CurrentSort Then Return
          Me(tableMetaData.CurrentSortColumn) = value
          UpdateCurrentRowView()
        End Set
      End Property

      '** Aktuelle RowView für die Tabelle in Abhängigkeit von CurrentIndex, CurrentRowFilter und CurrentSort
      Public ReadOnly Property CurrentRowView() As DataRowView
        Get
          ' Public reads pass False: the cached selection is reused unless the DataView has to be
          ' rebuilt.
          Return CurrentRowView(False)
        End Get
      End Property
      ''' <summary>
      ''' Computes the selection, caches it and raises CurrentRowViewChanged when the selected
      ''' underlying row differs from the last one; child rows use that event to reset themselves.
      ''' UpdateCurrentRowView passes True so filter, sort and parent are reapplied in place.
      ''' </summary>
      Private ReadOnly Property CurrentRowView(ByVal checkChanges As Boolean) As DataRowView
        Get
          Dim newValue As DataRowView = GetCurrentRowView(checkChanges)
          Dim changed As Boolean = Not Equals(_currentRowView, newValue)
          _currentRowView = newValue
          If changed Then RaiseCurrentRowViewChangedEvent()
          Return _currentRowView
        End Get
      End Property

      ''' <summary>
      ''' Refreshes first, so the returned view reflects the current filter, sort and parent
      ''' selection; Nothing when the table is missing or the parent has no current row.
      ''' </summary>
      Public ReadOnly Property DataView() As DataView
        Get
          UpdateCurrentRowView()
          Return _dataView
        End Get
      End Property

      ''' <summary>
      ''' Any list change, such as rows added or removed or a new filter or sort, re-selects the row
      ''' at CurrentIndex. Assignments made inside GetCurrentRowView re-enter here; because
      ''' GetCurrentRowView compares before reassigning, the nested call finds nothing left to
      ''' change.
      ''' </summary>
      Private Sub _dataView_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _dataView.ListChanged
        UpdateCurrentRowView()
      End Sub

      '** Hilfsfunktionen

      '* Vergleichen zweier RowViews
      Private Overloads Function Equals(ByVal first As DataRowView, ByVal second As DataRowView) As Boolean
        ' Two views of the same DataRow count as equal, so rebuilding the DataView fires no change
        ' while the same row stays selected; Nothing equals only Nothing.
        Return If(first Is Nothing, second Is Nothing, (second IsNot Nothing AndAlso first.Row Is second.Row))
      End Function

      '* Ermitteln einer (bereits vorhandenen oder noch zu erzeugenden) RowView unter Berücksichtigung von CurrentIndex, CurrentRowFilter und CurrentSort
      Private Function GetCurrentRowView(ByVal checkChanges As Boolean) As DataRowView
        ' Content comes from the owning set. A missing table name or a table absent from the
        ' content clears the cache and selects nothing. Otherwise the DataView is rebuilt when it
        ' is missing or over another table, adjusted in place when checkChanges is True, and left
        ' as it is with the cached selection otherwise.
        Dim content As DataSet = tableMetaData.Content

        Dim wfTable As DataTable = If(TableName = "", Nothing, content.Tables(TableName))
        Dim relation As DataRelation = Nothing
        '** Fälle in denen null zurückgegeben wird

        '* Abbruch, wenn die entsprechende Tabelle nicht angegeben ist
        If wfTable Is Nothing Then
          _dataView = Nothing
          _parentRow = Nothing
          Return Nothing
        End If

        ' Rebuild path. CurrentIndex is captured first. The loop below assigns the function-level
        ' relation variable, so after Exit For it still holds the nested parent relation, which
        ' CreateChildView further down relies on.
        If _dataView Is Nothing OrElse _dataView.Table IsNot wfTable Then
          '* DataView muss zwingend neu erzeugt werden (z.B. wegen geaendertem Index, RowFilter oder Sort oder neuer Tabelle)

          '** Merken des aktuellen Index
          Dim savedCurrentIndex As Integer = CurrentIndex

          '** Initialisierung
          _parentRow = Nothing
          _parentRowView = Nothing

          '** Master-Daten ermitteln
          For Each relation In wfTable.ParentRelations
            ' Only a nested relation makes this table a child. The parent's MetaDataRow comes from
            ' Row, which creates it if needed, and assigning _parentRow subscribes to its
            ' CurrentRowViewChanged.
            If relation.Nested Then
              _parentRow = DirectCast(Table, MetaDataDataTable).Row(relation.ParentTable.TableName)
              Exit For
            End If
          Next

          '** _parentRowView neu erzeugen, wenn nicht vorhanden
          If _parentRow Is Nothing Then
            ' Top-level table: a plain DataView over the whole table, with the evaluated filter
            ' and the sort applied.
            Dim strRowFilterCurrent As String = EvaluatedRowFilter
            '* Wenn CurrentIndex größer -1, so wird aus der entsprechenden Tabelle in Abhängigkeit von CurrentRowFilterColumn und CurrentSortColumn die aktuelle RowView ausgewählt.
            '* !!!RowFilter und Sort werden leider (!) in _dataView abgelegt!!!
            _dataView = New DataView(wfTable)
            If strRowFilterCurrent <> "" Then _dataView.RowFilter = strRowFilterCurrent
            If Not IsCurrentSortNull() Then _dataView.Sort = CurrentSort
          Else
            ' Child table: with no selected parent row there is no child view. Otherwise the view
            ' holds the children of the parent's current row, with this row's filter and sort on
            ' top. Reading _parentRow.CurrentRowView may build the parent's own view first, so
            ' nested levels resolve from the top down.
            If _parentRow.CurrentRowView Is Nothing Then
              _dataView = Nothing
            Else
              Dim strRowFilterCurrent As String = EvaluatedRowFilter
              _parentRowView = _parentRow.CurrentRowView
              _dataView = _parentRowView.CreateChildView(relation)
              '* RowFilter und Sort werden leider (!) in _dataView abgelegt
              If strRowFilterCurrent <> "" Then _dataView.RowFilter = strRowFilterCurrent
              If Not IsCurrentSortNull() Then _dataView.Sort = CurrentSort
            End If
          End If
          ' Selects by position in the new view: CurrentIndex 0 with three visible rows gives the
          ' first; -1, or 3 and above, gives Nothing.
          Return If(_dataView IsNot Nothing AndAlso savedCurrentIndex >= 0 AndAlso savedCurrentIndex < _dataView.Count, _dataView.Item(savedCurrentIndex), Nothing)
        Else
          ' In-place path: the child view is recreated only when the parent now shows a different
          ' row view, and dropped when the parent has none; the next call then takes the rebuild
          ' path.
          If checkChanges Then
            '** Merken des aktuellen Index
            Dim savedCurrentIndex As Integer = CurrentIndex

            If _parentRow IsNot Nothing Then
              If _parentRow.CurrentRowView Is Nothing Then
                _parentRowView = Nothing
                _dataView = Nothing
              Else
                ' Reference comparison against the parent row view stored when the child view was
                ' last created.
                If _parentRow.CurrentRowView IsNot _parentRowView Then
                  For Each relation In wfTable.ParentRelations
                    If relation.Nested Then
                      _parentRowView = _parentRow.CurrentRowView
                      _dataView = _parentRowView.CreateChildView(relation)
                      Exit For
                    End If
                  Next
                End If
              End If
            End If

            ' Filter and sort are reassigned only when they differ, and an empty evaluated filter
            ' or a null sort clears them. Each reassignment raises ListChanged, whose nested
            ' refresh then finds nothing to change.
            If _dataView IsNot Nothing Then
              Dim strRowFilterCurrent As String = EvaluatedRowFilter
              If strRowFilterCurrent = "" Then
                If _dataView.RowFilter <> "" Then _dataView.RowFilter = Nothing
              Else
                If _dataView.RowFilter <> strRowFilterCurrent Then _dataView.RowFilter = strRowFilterCurrent
              End If
              If IsCurrentSortNull() Then
                If _dataView.Sort <> "" Then _dataView.Sort = Nothing
              Else
                If _dataView.Sort <> CurrentSort Then _dataView.Sort = CurrentSort
              End If
            End If

            Return If(_dataView IsNot Nothing AndAlso savedCurrentIndex >= 0 AndAlso savedCurrentIndex < _dataView.Count, _dataView.Item(savedCurrentIndex), Nothing)
          Else
            ' Without checkChanges the cached selection is returned even if index or filter
            ' changed since; fresh state comes from UpdateCurrentRowView.
            Return _currentRowView
          End If
        End If
      End Function


      '** Verwaltung der übergeordnenten Tabelle (wegen View)

      '* Event, mit dem auf das neue Umfeld reagiert wird, in dem die untergeordnete Tabelle dargestellt werden soll
      Private Sub _parentRow_CurrentRowViewChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _parentRow.CurrentRowViewChanged
        '* Muss _parentRowView wirklich geändert werden, so wird auch der Index auf die erste Zeile zurückgesetzt, analog zum Klick in eine Tabelle im Web
        If CurrentIndex <> 0 Then Me(tableMetaData.CurrentIndexColumn) = 0
        ' The index was written to the column directly instead of through the CurrentIndex setter,
        ' so only this one refresh runs; the child thus moves to its first row whenever the
        ' parent's selected row changes.
        UpdateCurrentRowView()
      End Sub

      ''' <summary>
      ''' Called for the side effects of CurrentRowView(True): recompute, cache, and raise
      ''' CurrentRowViewChanged if the selection moved.
      ''' </summary>
      Private Sub UpdateCurrentRowView()
        Dim dummy As DataRowView = CurrentRowView(True)
      End Sub

    End Class

    ''' <summary>
    ''' Row of DataDataTable. Its name hides System.Data.DataRow inside MetaDataSet, so an
    ''' unqualified DataRow in the nested classes of this file means this type.
    ''' </summary>
    Public Class DataRow
      Inherits Global.System.Data.DataRow

      Private tableData As DataDataTable

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.tableData = CType(Me.Table, DataDataTable)
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property Firm() As String
        Get
          ' A DBNull value fails the cast and is rethrown as StrongTypingException;
          ' DataDataTable's wrapper properties call IsFirmNull and the other null tests first to
          ' avoid it.
          Try
            Return CType(Me(Me.tableData.FirmColumn), String)
          Catch e As Global.System.InvalidCastException
            Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Firm in Tabelle Data ist DBNull.", e)
          End Try
        End Get
        Set(ByVal value As String)
          Me(Me.tableData.FirmColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property Context() As String
        Get
          Try
            Return CType(Me(Me.tableData.ContextColumn), String)
          Catch e As Global.System.InvalidCastException
            Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Context in Tabelle Data ist DBNull.", e)
          End Try
        End Get
        Set(ByVal value As String)
          Me(Me.tableData.ContextColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property MainTableName() As String
        Get
          Try
            Return CType(Me(Me.tableData.MainTableNameColumn), String)
          Catch e As Global.System.InvalidCastException
            Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte MainTableName in Tabelle Data ist DBNull.", e)
          End Try
        End Get
        Set(ByVal value As String)
          Me(Me.tableData.MainTableNameColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property PKey() As String
        Get
          Try
            Return CType(Me(Me.tableData.PKeyColumn), String)
          Catch e As Global.System.InvalidCastException
            Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PKey in Tabelle Data ist DBNull.", e)
          End Try
        End Get
        Set(ByVal value As String)
          Me(Me.tableData.PKeyColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Property Content() As Global.System.Data.DataSet
        Get
          Try
            Return CType(Me(Me.tableData.ContentColumn), Global.System.Data.DataSet)
          Catch e As Global.System.InvalidCastException
            Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Content in Tabelle Data ist DBNull.", e)
          End Try
        End Get
        Set(ByVal value As Global.System.Data.DataSet)
          Me(Me.tableData.ContentColumn) = value
        End Set
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsFirmNull() As Boolean
        Return Me.IsNull(Me.tableData.FirmColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetFirmNull()
        Me(Me.tableData.FirmColumn) = Global.System.Convert.DBNull
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsContextNull() As Boolean
        Return Me.IsNull(Me.tableData.ContextColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetContextNull()
        Me(Me.tableData.ContextColumn) = Global.System.Convert.DBNull
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsMainTableNameNull() As Boolean
        Return Me.IsNull(Me.tableData.MainTableNameColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetMainTableNameNull()
        Me(Me.tableData.MainTableNameColumn) = Global.System.Convert.DBNull
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsPKeyNull() As Boolean
        Return Me.IsNull(Me.tableData.PKeyColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetPKeyNull()
        Me(Me.tableData.PKeyColumn) = Global.System.Convert.DBNull
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Function IsContentNull() As Boolean
        ' DataDataTable.Content, RawContent and SetMainTable test this before reading Content,
        ' avoiding the StrongTypingException of the typed getter.
        Return Me.IsNull(Me.tableData.ContentColumn)
      End Function

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub SetContentNull()
        Me(Me.tableData.ContentColumn) = Global.System.Convert.DBNull
      End Sub

      ''' <summary>
      ''' The Static local is kept per row instance, so every call on the same row returns the same
      ''' empty DataSet. It is never stored in the Content column, so IsContentNull stays True and
      ''' _dtMain is not pointed at it.
      ''' </summary>
      Public ReadOnly Property EmptyContent As DataSet
        Get
          Static content As New System.Data.DataSet
          Return content
        End Get
      End Property
    End Class

    ''' <summary>
    ''' Event data pairing the typed MetaData row with the action taken from the base row event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Class MetaDataRowChangeEvent
      Inherits Global.System.EventArgs

      Private eventRow As MetaDataRow

      Private eventAction As Global.System.Data.DataRowAction

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub New(ByVal row As MetaDataRow, ByVal action As Global.System.Data.DataRowAction)
        MyBase.New()
        Me.eventRow = row
        Me.eventAction = action
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property Row() As MetaDataRow
        Get
          Return Me.eventRow
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property Action() As Global.System.Data.DataRowAction
        Get
          Return Me.eventAction
        End Get
      End Property
    End Class

    ''' <summary>
    ''' Event data pairing the typed Data row with the action taken from the base row event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Class DataRowChangeEvent
      Inherits Global.System.EventArgs

      Private eventRow As DataRow

      Private eventAction As Global.System.Data.DataRowAction

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public Sub New(ByVal row As DataRow, ByVal action As Global.System.Data.DataRowAction)
        MyBase.New()
        Me.eventRow = row
        Me.eventAction = action
      End Sub

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property Row() As DataRow
        Get
          Return Me.eventRow
        End Get
      End Property

      <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
      Public ReadOnly Property Action() As Global.System.Data.DataRowAction
        Get
          Return Me.eventAction
        End Get
      End Property
    End Class

    ''' <summary>
    ''' Rewrites a filter written against a chart-kind child table so it can be evaluated on the
    ''' parent: each ID or VALUE field reference becomes an expression column on the parent holding
    ''' the maximum of that child field over the related child rows. Each instance serves one
    ''' relation.
    ''' </summary>
    Private Class ChildRowFilterTransformer
      ''' <summary>
      ''' Known expression columns by name, case-insensitively: those found at construction and
      ''' those added since, so each field gets one parent column per relation.
      ''' </summary>
      Private _currentFINoBerExpressions As Dictionary(Of String, DataColumn)
      Private _rel As DataRelation

      Public Sub New(ByVal rel As DataRelation)
        _rel = rel
        _currentFINoBerExpressions = New Dictionary(Of String, DataColumn)(StringComparer.InvariantCultureIgnoreCase)

        ' Initialize the list of existing expressions with existing columns
        Dim column As DataColumn
        ' Scanning existing columns lets a new transformer for the same relation reuse columns
        ' added by earlier ones instead of adding the name again, which Columns.Add would reject.
        For Each column In rel.ParentTable.Columns
          If column.ColumnName.StartsWith(csfiNoBerPrefix) Then
            _currentFINoBerExpressions(column.ColumnName) = column
          End If
        Next
      End Sub

      Public Function Transform(ByVal childRowFilter As String) As String
        ' Quoted literals are matched first and kept; otherwise ID or VALUE followed by DB or
        ' digits, ending at line end or before whitespace or =, is replaced. E.g. VALUE2=5 becomes
        ' the key for VALUE2 followed by =5, while VALUE2>5 is left as it is, since > may not
        ' follow.
        Dim R As New Regex("('[^']*'|(ID|VALUE)(DB|\d*)($|(?=[\s\=])))", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
        Return R.Replace(childRowFilter, AddressOf EvaluateFINoBer)
      End Function

      ''' <summary>
      ''' Builds the key from the prefix, the child table name, a dot and the matched text. The
      ''' first time a key appears, the child column of that name is looked up; if the child has
      ''' none, the text is returned unchanged, else a parent column of the same type is added with
      ''' expression Max(Child(relation).column). E.g. relation R1, child Status and match VALUEDB
      ''' add a column computed as Max(Child(R1).VALUEDB) and return its name.
      ''' </summary>
      Private Function EvaluateFINoBer(ByVal match As Match) As String
        If match.Value.StartsWith("'") Then Return match.Value

        Dim key As String = csfiNoBerPrefix & _rel.ChildTable.TableName & "." & match.Value
        If Not _currentFINoBerExpressions.ContainsKey(key) Then
          Dim srcColumn As DataColumn = _rel.ChildTable.Columns.Item(match.Value)
          If srcColumn Is Nothing Then Return match.Value
          _currentFINoBerExpressions.Add(key, _rel.ParentTable.Columns.Add(key, srcColumn.DataType, "Max(Child(" & _rel.RelationName & ")." & srcColumn.ColumnName & ")"))
        End If
        Return key
      End Function

    End Class

    ''' <summary>
    ''' Handler signature for the typed DataDataTable row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Delegate Sub DataRowChangeEventHandler(ByVal sender As Object, ByVal e As DataRowChangeEvent)

    ''' <summary>
    ''' Handler signature for the typed MetaDataDataTable row events.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
    Public Delegate Sub MetaDataRowChangeEventHandler(ByVal sender As Object, ByVal e As MetaDataRowChangeEvent)
  End Class
End Namespace
