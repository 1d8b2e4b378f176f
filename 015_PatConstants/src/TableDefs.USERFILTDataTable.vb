' Defines strongly typed DataTable classes nested in the TableDefs DataSet, chiefly
' USERFILTDataTable, whose five string columns (PKEY, USERID, FIRM, CONTEXT, QERYPKEY) are reached
' through cached DataColumn fields and typed row accessors. Those fields are the shared state:
' InitClass creates and fills them when a table is built new, while InitVars looks them up again
' by name after cloning or deserialization, when the columns already exist. Row changes raised by
' the base DataTable are relayed as typed events carrying the row cast to its typed class. Each
' table also supplies a shared GetTypedTableSchema routine, which XML serialization calls to
' describe the table and to register the DataSet schema once in the caller's schema set.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class COPYINTOFIRMDataTable
        Inherits Global.System.Data.TypedTableBase(Of COPYINTOFIRMRow)
        
        ''' <summary>
        ''' Builds the XML schema type for a COPYINTOFIRMDataTable and ensures the whole TableDefs
        ''' schema sits in the schema set passed in. It returns the same complex type whether or not
        ''' it adds the DataSet schema; the only difference is whether xs grows. If an identical
        ''' schema for the same target namespace is already present, it is not added a second time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The complex type describes the table element: a sequence of wildcard content and two
            ' fixed attributes that name the DataSet namespace and the table class.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh TableDefs instance is created only to read its Namespace and its
            ' serializable schema; no data is loaded into it.
            Dim ds As TableDefs = New TableDefs()
            ' The first wildcard accepts any number of elements from the XML Schema namespace,
            ' zero included, so an inline schema may appear or be absent.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires at least one element from the diffgram namespace, which
            ' carries the row data with its change state.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The namespace attribute is fixed to the DataSet's namespace, so a reader can match
            ' the table to this DataSet's schema.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            ' The tableTypeName attribute is fixed to the typed table's class name, which tells
            ' the reader which table class to build.
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "COPYINTOFIRMDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet's schema is what is compared with, and possibly added to, the caller's
            ' set; the table type refers to it instead of repeating column definitions.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only when the set already holds schemas for this target namespace is a byte
            ' comparison needed; otherwise the schema is added directly below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written to s1 once and then compared with each
                    ' existing schema written to s2.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each write so that bytes from a longer earlier
                        ' schema cannot stay behind and change the length test.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different length cannot be identical, which skips the
                        ' byte-by-byte scan, for example a 4000-byte stream against a 3990-byte
                        ' one.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' ReadByte moves both positions forward together; the loop stops at
                            ' the first differing byte or when s1 is used up.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the schema is
                            ' already registered and adding it again is skipped.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed even when writing or comparing throws; the exception
                    ' still leaves the method.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no schema for the namespace exists or when none matched byte for byte;
            ' the DataSet schema is then added to the set.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class USERFILTDataTable
        Inherits Global.System.Data.TypedTableBase(Of USERFILTRow)
        
        ''' <summary>
        ''' These five fields hold the table's columns so that the typed properties and the row
        ''' class avoid a lookup by name each time; they stay Nothing until InitClass or InitVars
        ''' assigns them.
        ''' </summary>
        Private columnPKEY As Global.System.Data.DataColumn
        
        Private columnUSERID As Global.System.Data.DataColumn
        
        Private columnFIRM As Global.System.Data.DataColumn
        
        Private columnCONTEXT As Global.System.Data.DataColumn
        
        Private columnQERYPKEY As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty USERFILT table with its five columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USERFILT"
            ' BeginInit and EndInit bracket the column setup so the table is treated as being
            ' initialized while InitClass adds the columns.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table but no columns or rows. The table
        ''' passed in must belong to a DataSet, because each comparison below reads table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only where they differ from the
            ' DataSet's values, so settings that merely follow the DataSet are left unset here.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names rather than as objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Used when the table is deserialized. The base constructor restores the columns from the
        ''' serialized data, so InitVars only has to bind the cached fields to them by name; calling
        ''' InitClass here would try to add the same columns a second time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached PKEY column, which may be Nothing if the column was absent when
        ''' InitVars ran.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPKEY
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached USERID column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property USERIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSERID
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached FIRM column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FIRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIRM
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached CONTEXT column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CONTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTEXT
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached QERYPKEY column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QERYPKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQERYPKEY
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every row in the Rows collection, deleted rows included, since it simply reports
        ''' Rows.Count.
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
        ''' Indexes straight into Rows and casts the result, so an index outside 0 to Count - 1
        ''' fails in the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As USERFILTRow
            Get
                Return CType(Me.Rows(index),USERFILTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from OnRowChanging after the base handling, with the row already cast to
        ''' USERFILTRow; the three events after it follow the same pattern.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event USERFILTRowChanging As USERFILTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event USERFILTRowChanged As USERFILTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event USERFILTRowDeleting As USERFILTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event USERFILTRowDeleted As USERFILTRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was created by this table, for example through NewUSERFILTRow, and is
        ''' not yet attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddUSERFILTRow(ByVal row As USERFILTRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates a row, fills it and adds it in a single call, returning the row that was added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddUSERFILTRow(ByVal PKEY As String, ByVal USERID As String, ByVal FIRM As String, ByVal CONTEXT As String, ByVal QERYPKEY As String) As USERFILTRow
            Dim rowUSERFILTRow As USERFILTRow = CType(Me.NewRow,USERFILTRow)
            ' The array order must match the column order set by InitClass: PKEY goes to index 0,
            ' USERID to 1, FIRM to 2, CONTEXT to 3 and QERYPKEY to 4. A call such as
            ' AddUSERFILTRow("1", "u", "f", "c", "9") therefore stores "9" in QERYPKEY.
            Dim columnValuesArray() As Object = New Object() {PKEY, USERID, FIRM, CONTEXT, QERYPKEY}
            ' Setting ItemArray writes every column in one step before the row is attached to the
            ' table.
            rowUSERFILTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSERFILTRow)
            Return rowUSERFILTRow
        End Function
        
        ''' <summary>
        ''' The base Clone builds its copy through CreateInstance and copies the structure, so the
        ''' cached column fields must be bound again with InitVars before the copy is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USERFILTDataTable = CType(MyBase.Clone,USERFILTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Returns a new typed instance, so copies made by the base class are USERFILTDataTable
        ''' objects and the cast in Clone succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USERFILTDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each cached field to the column of the same name already in the table. A name that
        ''' is not found leaves its field as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnUSERID = MyBase.Columns("USERID")
            Me.columnFIRM = MyBase.Columns("FIRM")
            Me.columnCONTEXT = MyBase.Columns("CONTEXT")
            Me.columnQERYPKEY = MyBase.Columns("QERYPKEY")
        End Sub
        
        ''' <summary>
        ''' Creates the five string columns, each mapped as an XML element, and adds them in a fixed
        ''' order that sets their ordinal positions for ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPKEY = New Global.System.Data.DataColumn("PKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEY)
            Me.columnUSERID = New Global.System.Data.DataColumn("USERID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERID)
            Me.columnFIRM = New Global.System.Data.DataColumn("FIRM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRM)
            Me.columnCONTEXT = New Global.System.Data.DataColumn("CONTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTEXT)
            Me.columnQERYPKEY = New Global.System.Data.DataColumn("QERYPKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQERYPKEY)
        End Sub
        
        ''' <summary>
        ''' The new row has the table's schema but stays detached until it is passed to
        ''' AddUSERFILTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewUSERFILTRow() As USERFILTRow
            Return CType(Me.NewRow,USERFILTRow)
        End Function
        
        ''' <summary>
        ''' The base DataTable calls this whenever it creates a row, which is why every row from
        ''' NewRow can be cast to USERFILTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USERFILTRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row class this table produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USERFILTRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, and then the typed event is raised with the same row and
        ''' action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent USERFILTRowChanged(Me, New USERFILTRowChangeEvent(CType(e.Row,USERFILTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Relays the changing notification before the change is committed, with the row cast to
        ''' USERFILTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent USERFILTRowChanging(Me, New USERFILTRowChangeEvent(CType(e.Row,USERFILTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Relays the deleted notification after the base handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent USERFILTRowDeleted(Me, New USERFILTRowChangeEvent(CType(e.Row,USERFILTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Relays the deleting notification after the base handling.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent USERFILTRowDeleting(Me, New USERFILTRowChangeEvent(CType(e.Row,USERFILTRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Takes the row out of Rows altogether instead of marking it deleted, so it will not show
        ''' up as a pending deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveUSERFILTRow(ByVal row As USERFILTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same schema routine as COPYINTOFIRMDataTable's, except that tableTypeName is fixed to
        ''' USERFILTDataTable; both add the same TableDefs schema, so whichever runs second finds a
        ''' byte-identical copy in the set and does not add it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TableDefs = New TableDefs()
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
            attribute2.FixedValue = "USERFILTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A namespace present in xs whose schemas all differ in length or bytes still leads to
            ' the schema being added below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Each candidate schema is rewritten into the emptied s2 before its length
                        ' is compared with s1.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Byte comparison stops at the first mismatch, leaving s1.Position
                            ' short of s1.Length.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Closes both streams on every exit path, the early Return included.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' The DataSet schema is registered here and the table type is returned in both cases.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MODDLGFUNCDataTable
        Inherits Global.System.Data.TypedTableBase(Of MODDLGFUNCRow)
        
        ''' <summary>
        ''' Builds an empty MODDLGFUNC table, calling InitClass between BeginInit and EndInit just
        ''' as the USERFILT table does.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MODDLGFUNC"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table settings on the same terms as the USERFILT copy constructor, so the given
        ''' table must also belong to a DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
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
        ''' On deserialization the base constructor restores the columns and InitVars binds the
        ''' cached fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached COREFUNC column field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property COREFUNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOREFUNC
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the cached DIALOGRESULT column field.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DIALOGRESULTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIALOGRESULT
            End Get
        End Property
        
        ''' <summary>
        ''' Reports Rows.Count, with deleted rows included.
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
        ''' Casts the row at the given index to MODDLGFUNCRow; an index out of range fails in Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MODDLGFUNCRow
            Get
                Return CType(Me.Rows(index),MODDLGFUNCRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterpart of the base RowChanging notification, carrying a MODDLGFUNCRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event MODDLGFUNCRowChanging As MODDLGFUNCRowChangeEventHandler
        
    End Class
    
End Class
