' Defines two typed tables nested in the TableDefs DataSet: CHANGEPASSWORD, with a required string
' USERID column and a required Char() PASSWORD1 column, and APPENDIXCONTENT, which exposes
' CONTENT, PKEY and BEZEICHNUNG columns. Each table caches its DataColumn objects in fields, which
' InitClass fills when it builds the columns and InitVars fills when it rebinds to columns that
' already exist after a clone or deserialization. New rows come from NewRow, which calls
' NewRowFromBuilder, so every row in a table has the typed row class. Base row events are
' re-raised as typed events, and GetTypedTableSchema supplies the XML schema used in
' serialization.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CHANGEPASSWORDDataTable
        Inherits Global.System.Data.TypedTableBase(Of CHANGEPASSWORDRow)
        
        ''' <summary>
        ''' Returns the cached column. The field is Nothing until InitClass or InitVars has set it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property USERIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSERID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PASSWORD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPASSWORD1
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count. Browsable(false) hides it from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Rows(index) throws IndexOutOfRangeException when index is outside 0 to Count - 1. The
        ''' cast holds because NewRowFromBuilder gives every row of this table the CHANGEPASSWORDRow
        ''' type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CHANGEPASSWORDRow
            Get
                Return CType(Me.Rows(index),CHANGEPASSWORDRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row should come from NewCHANGEPASSWORDRow on this same table, because Rows.Add
        ''' rejects a row that belongs to another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCHANGEPASSWORDRow(ByVal row As CHANGEPASSWORDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCHANGEPASSWORDRow(ByVal USERID As String, ByVal PASSWORD1() As Char) As CHANGEPASSWORDRow
            Dim rowCHANGEPASSWORDRow As CHANGEPASSWORDRow = CType(Me.NewRow,CHANGEPASSWORDRow)
            ' The array order must match the column ordinals set in InitClass: USERID first, then
            ' PASSWORD1. Swapping them would put each value into the wrong column.
            Dim columnValuesArray() As Object = New Object() {USERID, PASSWORD1}
            ' ItemArray writes all values in one step. Rows.Add then enforces the AllowDBNull =
            ' false rules on both columns.
            rowCHANGEPASSWORDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCHANGEPASSWORDRow)
            Return rowCHANGEPASSWORDRow
        End Function
        
        ''' <summary>
        ''' The base Clone copies only the table structure, through CreateInstance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CHANGEPASSWORDDataTable = CType(MyBase.Clone,CHANGEPASSWORDDataTable)
            ' The cloned instance's column fields start as Nothing. Without InitVars, USERIDColumn
            ' and PASSWORD1Column on the clone would return Nothing even though the columns exist.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this from Clone and Copy, so the result has the typed class and not
        ''' a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CHANGEPASSWORDDataTable
        End Function
        
        ''' <summary>
        ''' Rebinds the cached fields by column name to columns that already exist. The string
        ''' indexer returns Nothing for a missing name, so a renamed column leaves its field empty.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnUSERID = MyBase.Columns("USERID")
            Me.columnPASSWORD1 = MyBase.Columns("PASSWORD1")
        End Sub
        
        ''' <summary>
        ''' Column order here sets the ordinals that the ItemArray in AddCHANGEPASSWORDRow relies
        ''' on. MappingType.Element makes each value serialize as an XML child element.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUSERID = New Global.System.Data.DataColumn("USERID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERID)
            Me.columnPASSWORD1 = New Global.System.Data.DataColumn("PASSWORD1", GetType(Char()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPASSWORD1)
            ' With both columns non-nullable, adding a row that lacks either value throws instead
            ' of storing DBNull.
            Me.columnUSERID.AllowDBNull = false
            Me.columnPASSWORD1.AllowDBNull = false
        End Sub
        
        ''' <summary>
        ''' NewRow returns a detached row built through NewRowFromBuilder. It counts only after
        ''' AddCHANGEPASSWORDRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCHANGEPASSWORDRow() As CHANGEPASSWORDRow
            Return CType(Me.NewRow,CHANGEPASSWORDRow)
        End Function
        
        ''' <summary>
        ''' The base NewRow calls this hook, so the table's rows are CHANGEPASSWORDRow instances and
        ''' the casts elsewhere succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CHANGEPASSWORDRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type to expect, for example when it creates rows while
        ''' loading data.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CHANGEPASSWORDRow)
        End Function
        
        ''' <summary>
        ''' The base runs first, so plain RowChanged handlers fire before the typed event. The null
        ''' check skips building event arguments when no typed handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CHANGEPASSWORDRowChangedEvent) Is Nothing) Then
                RaiseEvent CHANGEPASSWORDRowChanged(Me, New CHANGEPASSWORDRowChangeEvent(CType(e.Row,CHANGEPASSWORDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a change is committed, in the same order as OnRowChanged: base handlers
        ''' first, then the typed event if a handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CHANGEPASSWORDRowChangingEvent) Is Nothing) Then
                RaiseEvent CHANGEPASSWORDRowChanging(Me, New CHANGEPASSWORDRowChangeEvent(CType(e.Row,CHANGEPASSWORDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs after a row is deleted. e.Row is still the deleted row object, so the cast to
        ''' CHANGEPASSWORDRow holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CHANGEPASSWORDRowDeletedEvent) Is Nothing) Then
                RaiseEvent CHANGEPASSWORDRowDeleted(Me, New CHANGEPASSWORDRowChangeEvent(CType(e.Row,CHANGEPASSWORDRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Runs before deletion. Handlers of the typed event see the row before its values become
        ''' unavailable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CHANGEPASSWORDRowDeletingEvent) Is Nothing) Then
                RaiseEvent CHANGEPASSWORDRowDeleting(Me, New CHANGEPASSWORDRowChangeEvent(CType(e.Row,CHANGEPASSWORDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCHANGEPASSWORDRow(ByVal row As CHANGEPASSWORDRow)
            ' Rows.Remove takes the row out of the collection at once, unlike DataRow.Delete,
            ' which only marks it Deleted for a later AcceptChanges.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Serves as the XML schema provider when the table is serialized on its own. It describes
        ''' the table as a wrapper around the whole DataSet schema and registers that schema in xs
        ''' once.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As TableDefs = New TableDefs
            ' The first wildcard allows any number of elements, including none, from the XML
            ' Schema namespace, which covers the embedded schema.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace, which
            ' carries the row data. Lax processing validates these elements only when a matching
            ' declaration is known.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed-value attributes record the DataSet namespace and the table type name, so a
            ' reader can map the XML back to this class.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CHANGEPASSWORDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema is what gets added to xs, and the target namespace is the key for
            ' finding existing candidates.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Serializes the DataSet schema once. Each candidate below is compared byte
                    ' for byte against this copy.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Reuses s2 for each candidate. Truncating it stops bytes from the
                        ' previous schema from leaking into the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal length is a cheap first test. Candidates of different length are
                        ' skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Stops at the first differing byte. For two 500-byte schemas that
                            ' differ at byte 10, the loop leaves Position at 10 rather than 500,
                            ' so that candidate is rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Position reaching Length means every byte matched. The schema is
                            ' already in xs, so the method returns without adding a duplicate.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every path, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs holds no schema for that namespace or no byte-identical one. Adding
            ' it makes later calls find the match and return early.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class APPENDIXCONTENTDataTable
        Inherits Global.System.Data.TypedTableBase(Of APPENDIXCONTENTRow)
        
        ''' <summary>
        ''' Creates an empty APPENDIXCONTENT table. InitClass runs between BeginInit and EndInit, so
        ''' initialization work waits until every column is defined.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "APPENDIXCONTENT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table. table.DataSet must not be Nothing,
        ''' because its properties are read for the comparisons.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are set only when the source table overrides
            ' its DataSet. Inherited values then keep following whatever DataSet holds this table.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name. Two CultureInfo objects for the same culture
            ' count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally. Columns are not copied by
            ' this constructor.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base deserialization constructor restores the columns from info. InitVars then
        ''' rebinds the cached column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached CONTENT column, which is Nothing until InitClass or InitVars has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CONTENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTENT
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached PKEY column. Like the other accessors, it is read from the field
        ''' rather than looked up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPKEY
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached BEZEICHNUNG column. A column renamed in the table would leave this
        ''' field Nothing after InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BEZEICHNUNGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBEZEICHNUNG
            End Get
        End Property
        
        ''' <summary>
        ''' Same value as Rows.Count, hidden from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' An index outside 0 to Count - 1 throws from Rows(index). The cast assumes the table
        ''' builds its rows as APPENDIXCONTENTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As APPENDIXCONTENTRow
            Get
                Return CType(Me.Rows(index),APPENDIXCONTENTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row must belong to this table, usually from NewRow. Adding a row already in the
        ''' collection or owned by another table throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddAPPENDIXCONTENTRow(ByVal row As APPENDIXCONTENTRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
