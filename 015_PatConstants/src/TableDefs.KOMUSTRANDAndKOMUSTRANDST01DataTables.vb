' Defines two typed DataTable classes nested in the TableDefs DataSet, one with six columns (PKEY,
' BEZEICHNUNG, SENDER, SENDDATE, REACTIONSTATUS, ADRESSEES) and one with five REF* string columns,
' each exposing typed rows, typed column accessors and typed change events. A table gets its
' columns either from InitClass, run by the parameterless constructor, or from the base class
' during Clone or deserialization, after which InitVars rebinds the typed column fields by column
' name. Rows are always created through NewRow, which calls NewRowFromBuilder, so every row is the
' typed subclass and the CType casts in the add methods and event forwarders succeed. Each base
' row event is first handled by DataTable and then re-raised as a typed event only when a handler
' is attached. GetTypedTableSchema supplies the XML schema type used when the table is
' XML-serialized, adding the DataSet schema to the caller's schema set unless a match is already
' there.
Option Strict Off
Option Explicit On

Imports System

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KOMUSTRANDDataTable
        Inherits Global.System.Data.TypedTableBase(Of KOMUSTRANDRow)
        
        ''' <summary>
        ''' DebuggerNonUserCode lets the debugger step over this method. The values are placed in
        ''' ItemArray by position, so their order must match the column order set up in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddKOMUSTRANDRow(ByVal PKEY As String, ByVal BEZEICHNUNG As String, ByVal SENDER As String, ByVal SENDDATE As Date, ByVal REACTIONSTATUS As String, ByVal ADRESSEES As String) As KOMUSTRANDRow
            ' NewRow goes through NewRowFromBuilder below, so the cast to the typed row cannot
            ' fail. The row starts detached and holds column defaults until it is added.
            Dim rowKOMUSTRANDRow As KOMUSTRANDRow = CType(Me.NewRow,KOMUSTRANDRow)
            ' Index 0 maps to PKEY and index 3 to SENDDATE. For example, AddKOMUSTRANDRow("K1",
            ' "Text", "S", d, "R", "A") stores "K1" in PKEY and d in SENDDATE. Because SENDDATE is
            ' a Date parameter, passing Nothing gives Date.MinValue rather than a null column
            ' value.
            Dim columnValuesArray() As Object = New Object() {PKEY, BEZEICHNUNG, SENDER, SENDDATE, REACTIONSTATUS, ADRESSEES}
            rowKOMUSTRANDRow.ItemArray = columnValuesArray
            ' Adding the row raises the changing and changed events and checks the table's
            ' constraints, so this call can throw before the row is returned.
            Me.Rows.Add(rowKOMUSTRANDRow)
            Return rowKOMUSTRANDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone builds the copy through CreateInstance and copies the schema but no
            ' rows. InitVars then points the copy's typed column fields at the copy's own
            ' DataColumn objects.
            Dim cln As KOMUSTRANDDataTable = CType(MyBase.Clone,KOMUSTRANDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' DataTable calls this when it needs a new empty instance of the same typed class, for
            ' example during Clone.
            Return New KOMUSTRANDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' The columns are looked up by name. A name that is not present in the collection
            ' leaves its field Nothing, and the matching typed Column property then returns
            ' Nothing.
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnBEZEICHNUNG = MyBase.Columns("BEZEICHNUNG")
            Me.columnSENDER = MyBase.Columns("SENDER")
            Me.columnSENDDATE = MyBase.Columns("SENDDATE")
            Me.columnREACTIONSTATUS = MyBase.Columns("REACTIONSTATUS")
            Me.columnADRESSEES = MyBase.Columns("ADRESSEES")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' The order of the Columns.Add calls fixes each column's ordinal, and the add methods
            ' and ItemArray depend on those ordinals. MappingType.Element makes each column
            ' serialize as a child XML element rather than an attribute.
            Me.columnPKEY = New Global.System.Data.DataColumn("PKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEY)
            Me.columnBEZEICHNUNG = New Global.System.Data.DataColumn("BEZEICHNUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBEZEICHNUNG)
            Me.columnSENDER = New Global.System.Data.DataColumn("SENDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSENDER)
            Me.columnSENDDATE = New Global.System.Data.DataColumn("SENDDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSENDDATE)
            Me.columnREACTIONSTATUS = New Global.System.Data.DataColumn("REACTIONSTATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREACTIONSTATUS)
            Me.columnADRESSEES = New Global.System.Data.DataColumn("ADRESSEES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESSEES)
            ' Unspecified mode keeps SENDDATE values as they are, with no conversion to or from
            ' local or UTC time when the DataSet is serialized or merged.
            Me.columnSENDDATE.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewKOMUSTRANDRow() As KOMUSTRANDRow
            ' Returns a detached typed row. It belongs to this table only after it is passed to
            ' AddKOMUSTRANDRow or Rows.Add.
            Return CType(Me.NewRow,KOMUSTRANDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' DataTable.NewRow and row loading call this override, which makes every row in the
            ' table a KOMUSTRANDRow.
            Return New KOMUSTRANDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class which row type the table holds, and it must agree with the type
            ' created in NewRowFromBuilder.
            Return GetType(KOMUSTRANDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first and raises the untyped RowChanged event. The typed event
            ' is raised only afterwards.
            MyBase.OnRowChanged(e)
            ' KOMUSTRANDRowChangedEvent is the hidden delegate field behind the event. Checking it
            ' skips building the typed event args when no handler is attached.
            If (Not (Me.KOMUSTRANDRowChangedEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDRowChanged(Me, New KOMUSTRANDRowChangeEvent(CType(e.Row,KOMUSTRANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.KOMUSTRANDRowChangingEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDRowChanging(Me, New KOMUSTRANDRowChangeEvent(CType(e.Row,KOMUSTRANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.KOMUSTRANDRowDeletedEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDRowDeleted(Me, New KOMUSTRANDRowChangeEvent(CType(e.Row,KOMUSTRANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Deleting is raised before the row is marked deleted, so a handler that throws here
            ' stops the deletion.
            If (Not (Me.KOMUSTRANDRowDeletingEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDRowDeleting(Me, New KOMUSTRANDRowChangeEvent(CType(e.Row,KOMUSTRANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveKOMUSTRANDRow(ByVal row As KOMUSTRANDRow)
            ' Rows.Remove detaches the row outright instead of marking it Deleted. A later data
            ' adapter update therefore sees no deletion to send for it.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The complex type holds a sequence of xs:any wildcards plus two fixed attributes that
            ' name the DataSet namespace and this table's type, which lets XML serialization map
            ' the element back to this class.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TableDefs = New TableDefs()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace with
            ' lax validation, which leaves room for the inline schema.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard requires one element from the diffgram namespace. MaxOccurs is
            ' left at its default of 1, so this is exactly one diffgram element.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' A new TableDefs instance supplies its namespace here, so the attribute always
            ' carries the DataSet's configured namespace.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "KOMUSTRANDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The serializable schema of the whole DataSet is what gets added to the caller's
            ' schema set, not a schema for this table alone.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A schema with the same target namespace may already be in the set, for example when
            ' several tables of the same DataSet are exported together. In that case the existing
            ' schemas are compared before anything is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Both schemas are written to memory streams so that they can be compared byte by
                ' byte instead of by object identity.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate schema, so it is truncated before each
                        ' write. Otherwise the bytes of the previous schema would remain in front.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length are skipped without reading any
                        ' bytes. For example, lengths of 4100 and 4096 go straight to the next
                        ' candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The loop has an empty body. Each test reads one byte from both
                            ' streams and advances them, and it stops at the end of s1 or at the
                            ' first pair that differs.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When s1 has been read to its end, the candidate is taken as a match,
                            ' and the type is returned without adding dsSchema a second time. The
                            ' Finally block still closes both streams.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit path, including the early Return and
                    ' any exception from writing a schema.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line is reached when the namespace is absent or no candidate matched, so the
            ' DataSet schema joins the set before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class KOMUSTRANDST01DataTable
        Inherits Global.System.Data.TypedTableBase(Of KOMUSTRANDST01Row)
        
        ''' <summary>
        ''' Each field caches the DataColumn for one table column. InitClass or InitVars sets it,
        ''' and until then it is Nothing.
        ''' </summary>
        Private columnREFPKEY As Global.System.Data.DataColumn
        
        Private columnREFCONTEXT As Global.System.Data.DataColumn
        
        Private columnREFCONTEXTDESCRIPTION As Global.System.Data.DataColumn
        
        Private columnREFID As Global.System.Data.DataColumn
        
        Private columnREFIDDESCRIPTION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is set before the columns are built, because XML serialization and the
            ' DataSet locate the table under this name.
            Me.TableName = "KOMUSTRANDST01"
            ' BeginInit and EndInit wrap column creation so that the table's initialization is
            ' completed in one step once all columns exist.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            ' This constructor copies only table-level settings and creates no columns, so the
            ' typed column fields stay Nothing here.
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' DataSet's value, so values that are inherited stay inherited. The source table must
            ' belong to a DataSet, because table.DataSet is read without a Nothing check.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' The locales are compared by their string names. For example, two CultureInfo objects
            ' that are both named "de-DE" count as equal and are not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, because they have no
            ' DataSet-level value to inherit.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns and rows from the serialized data.
            ' InitVars then binds the typed fields to the restored columns by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property REFPKEYColumn() As Global.System.Data.DataColumn
            Get
                ' Returns Nothing if the table was built without the REFPKEY column, because the
                ' field is only filled by InitClass or InitVars.
                Return Me.columnREFPKEY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property REFCONTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFCONTEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property REFCONTEXTDESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFCONTEXTDESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property REFIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property REFIDDESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFIDDESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted.
                ' Browsable(false) hides this property from designer property grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As KOMUSTRANDST01Row
            Get
                ' An index outside 0 to Count - 1 makes Rows throw. The cast succeeds because
                ' NewRowFromBuilder creates only typed rows.
                Return CType(Me.Rows(index),KOMUSTRANDST01Row)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events are raised from the OnRow overrides below, after the base class has
        ''' raised its untyped counterparts.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event KOMUSTRANDST01RowChanging As KOMUSTRANDST01RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event KOMUSTRANDST01RowChanged As KOMUSTRANDST01RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event KOMUSTRANDST01RowDeleting As KOMUSTRANDST01RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event KOMUSTRANDST01RowDeleted As KOMUSTRANDST01RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddKOMUSTRANDST01Row(ByVal row As KOMUSTRANDST01Row)
            ' The row must be a detached row created by this table's NewRow. A row that already
            ' belongs to a table, or that was created by another table, makes Rows.Add throw.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddKOMUSTRANDST01Row(ByVal REFPKEY As String, ByVal REFCONTEXT As String, ByVal REFCONTEXTDESCRIPTION As String, ByVal REFID As String, ByVal REFIDDESCRIPTION As String) As KOMUSTRANDST01Row
            Dim rowKOMUSTRANDST01Row As KOMUSTRANDST01Row = CType(Me.NewRow,KOMUSTRANDST01Row)
            ' The order of the values follows the column ordinals from InitClass. REFPKEY is at
            ' index 0 and REFIDDESCRIPTION is at index 4.
            Dim columnValuesArray() As Object = New Object() {REFPKEY, REFCONTEXT, REFCONTEXTDESCRIPTION, REFID, REFIDDESCRIPTION}
            rowKOMUSTRANDST01Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowKOMUSTRANDST01Row)
            Return rowKOMUSTRANDST01Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As KOMUSTRANDST01DataTable = CType(MyBase.Clone,KOMUSTRANDST01DataTable)
            ' InitVars rebinds the typed fields to the clone's columns, so that the clone's Column
            ' properties refer to the clone and not to this table.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New KOMUSTRANDST01DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' A column name missing from the collection leaves its field Nothing instead of
            ' throwing.
            Me.columnREFPKEY = MyBase.Columns("REFPKEY")
            Me.columnREFCONTEXT = MyBase.Columns("REFCONTEXT")
            Me.columnREFCONTEXTDESCRIPTION = MyBase.Columns("REFCONTEXTDESCRIPTION")
            Me.columnREFID = MyBase.Columns("REFID")
            Me.columnREFIDDESCRIPTION = MyBase.Columns("REFIDDESCRIPTION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' All five columns are strings and map to XML elements. Their add order fixes the
            ' positions used by AddKOMUSTRANDST01Row.
            Me.columnREFPKEY = New Global.System.Data.DataColumn("REFPKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFPKEY)
            Me.columnREFCONTEXT = New Global.System.Data.DataColumn("REFCONTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFCONTEXT)
            Me.columnREFCONTEXTDESCRIPTION = New Global.System.Data.DataColumn("REFCONTEXTDESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFCONTEXTDESCRIPTION)
            Me.columnREFID = New Global.System.Data.DataColumn("REFID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFID)
            Me.columnREFIDDESCRIPTION = New Global.System.Data.DataColumn("REFIDDESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFIDDESCRIPTION)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewKOMUSTRANDST01Row() As KOMUSTRANDST01Row
            ' The row is detached until it is added, and the typed cast relies on
            ' NewRowFromBuilder.
            Return CType(Me.NewRow,KOMUSTRANDST01Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row created for this table, including rows created while loading data, passes
            ' through this factory and is therefore a KOMUSTRANDST01Row.
            Return New KOMUSTRANDST01Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(KOMUSTRANDST01Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The typed event fires after the base handler, and only when at least one handler is
            ' subscribed.
            If (Not (Me.KOMUSTRANDST01RowChangedEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDST01RowChanged(Me, New KOMUSTRANDST01RowChangeEvent(CType(e.Row,KOMUSTRANDST01Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.KOMUSTRANDST01RowChangingEvent) Is Nothing) Then
                ' Changing is raised before the change is committed, so a handler that throws here
                ' cancels the change.
                RaiseEvent KOMUSTRANDST01RowChanging(Me, New KOMUSTRANDST01RowChangeEvent(CType(e.Row,KOMUSTRANDST01Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.KOMUSTRANDST01RowDeletedEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDST01RowDeleted(Me, New KOMUSTRANDST01RowChangeEvent(CType(e.Row,KOMUSTRANDST01Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' The check on the hidden event field avoids creating the typed args when nobody
            ' listens. The row passed to handlers is still readable, because it has not yet been
            ' marked Deleted.
            If (Not (Me.KOMUSTRANDST01RowDeletingEvent) Is Nothing) Then
                RaiseEvent KOMUSTRANDST01RowDeleting(Me, New KOMUSTRANDST01RowChangeEvent(CType(e.Row,KOMUSTRANDST01Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
