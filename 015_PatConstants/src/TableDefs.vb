' Defines typed tables nested in the TableDefs DataSet: one with the string columns FIRM and
' CONTEXT, and FILEREQUEST with nine columns. Each table keeps its DataColumn objects in fields
' that the column properties return. InitClass fills those fields by building new columns, and
' InitVars fills them by looking up columns that already exist after cloning or deserialization,
' so one of the two must run before the properties are used. Rows are made through the base
' NewRow, which calls NewRowFromBuilder, so the casts to the typed row class hold. Base row-change
' notifications are re-raised as typed events when a handler is attached, and GetTypedTableSchema
' gives XML serialization a schema type for the table.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema

Partial Public Class TableDefs
    Inherits DataSet
    
    Partial Public Class TARGETINFODataTable
        Inherits TypedTableBase(Of TARGETINFORow)
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As DataTable)
            ' Builds a typed table from an untyped one, taking its name, prefix and minimum
            ' capacity. The source table must belong to a DataSet, because table.DataSet is
            ' dereferenced in the checks below.
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source overrides its
            ' DataSet's value, so values that match the DataSet are left to the defaults.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name. For example, "de-DE" against "en-US" differs
            ' and is copied, while two "en-US" cultures are skipped.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' The base constructor restores the columns from the serialized data, so InitVars then
            ' binds the cached fields to them by name; without it every column property would
            ' return Nothing.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FIRMColumn() As DataColumn
            Get
                ' Returns the cached field, which stays Nothing until InitClass or InitVars has
                ' assigned it.
                Return Me.columnFIRM
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CONTEXTColumn() As DataColumn
            Get
                Return Me.columnCONTEXT
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same as Rows.Count; Browsable(false) hides it from designer property grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TARGETINFORow
            Get
                ' The cast succeeds because NewRowFromBuilder creates every row as TARGETINFORow;
                ' an index outside 0 to Count-1 throws from the Rows indexer.
                Return CType(Me.Rows(index),TARGETINFORow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events below are raised from the OnRow overrides after the base class has
        ''' handled the same change.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TARGETINFORowChanging As TARGETINFORowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TARGETINFORowChanged As TARGETINFORowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TARGETINFORowDeleting As TARGETINFORowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TARGETINFORowDeleted As TARGETINFORowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTARGETINFORow(ByVal row As TARGETINFORow)
            ' The row must come from this table's NewRow and be detached; adding a row that is
            ' already in the collection throws.
            Me.Rows.Add(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTARGETINFORow(ByVal FIRM As String, ByVal CONTEXT As String) As TARGETINFORow
            ' NewRow goes through NewRowFromBuilder, so the row is already typed and has this
            ' table's columns.
            Dim rowTARGETINFORow As TARGETINFORow = CType(Me.NewRow,TARGETINFORow)
            ' Values are assigned by position, so this order must match the column order set up in
            ' InitClass. For example, AddTARGETINFORow("A", "B") gives FIRM = "A" and CONTEXT =
            ' "B".
            Dim columnValuesArray() As Object = New Object() {FIRM, CONTEXT}
            rowTARGETINFORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTARGETINFORow)
            Return rowTARGETINFORow
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the schema into an instance from CreateInstance; InitVars then
            ' points the copy's cached fields at the copy's own columns rather than leaving them
            ' unset.
            Dim cln As TARGETINFODataTable = CType(MyBase.Clone,TARGETINFODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As DataTable
            ' The base Clone and Copy use this to create the new table, which makes the cast in
            ' Clone valid.
            Return New TARGETINFODataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' A lookup by name returns Nothing when no column has that name, so a missing column
            ' leaves the field Nothing rather than throwing.
            Me.columnFIRM = MyBase.Columns("FIRM")
            Me.columnCONTEXT = MyBase.Columns("CONTEXT")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Both columns hold strings and map as XML elements, so each value serializes as a
            ' child element of the row. The Add order fixes each column's position in ItemArray.
            Me.columnFIRM = New DataColumn("FIRM", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRM)
            Me.columnCONTEXT = New DataColumn("CONTEXT", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTEXT)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTARGETINFORow() As TARGETINFORow
            ' The returned row is detached and has to be added with AddTARGETINFORow before it
            ' counts in Rows.
            Return CType(Me.NewRow,TARGETINFORow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row the base table creates passes through here, which keeps all of the typed
            ' casts in this class valid.
            Return New TARGETINFORow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base table which row class it holds.
            Return GetType(TARGETINFORow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, so untyped RowChanged listeners see the change before
            ' typed listeners do; the check on the event's backing delegate skips building the
            ' event object when nobody is listening.
            MyBase.OnRowChanged(e)
            If (Not (Me.TARGETINFORowChangedEvent) Is Nothing) Then
                RaiseEvent TARGETINFORowChanged(Me, New TARGETINFORowChangeEvent(CType(e.Row,TARGETINFORow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' The same ordering applies before a change: base RowChanging, then the typed event.
            MyBase.OnRowChanging(e)
            If (Not (Me.TARGETINFORowChangingEvent) Is Nothing) Then
                RaiseEvent TARGETINFORowChanging(Me, New TARGETINFORowChangeEvent(CType(e.Row,TARGETINFORow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' The row passed here is already deleted, so handlers cannot read its current values.
            MyBase.OnRowDeleted(e)
            If (Not (Me.TARGETINFORowDeletedEvent) Is Nothing) Then
                RaiseEvent TARGETINFORowDeleted(Me, New TARGETINFORowChangeEvent(CType(e.Row,TARGETINFORow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before deletion, while the row's values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.TARGETINFORowDeletingEvent) Is Nothing) Then
                RaiseEvent TARGETINFORowDeleting(Me, New TARGETINFORowChangeEvent(CType(e.Row,TARGETINFORow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTARGETINFORow(ByVal row As TARGETINFORow)
            ' Rows.Remove deletes and accepts in one step, so the row leaves the table with no
            ' pending deletion kept for later updates.
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            ' The returned complex type describes the table's XML as an open sequence plus two
            ' fixed attributes, and the DataSet's own schema is added to xs when needed.
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            Dim ds As TableDefs = New TableDefs()
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' Decimal.MaxValue as MaxOccurs means unbounded, so this wildcard allows zero or more
            ' schema elements.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            ' The diffgram wildcard must occur at least once, and its MaxOccurs stays at the
            ' default of one. Lax processing validates content only where a matching schema is
            ' known.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed values tie the type to the DataSet's namespace and to this table class's name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TARGETINFODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' A fresh TableDefs instance supplies the schema, so the result does not depend on any
            ' existing DataSet's state.
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            ' When xs already has schemas for this target namespace, each one is compared byte for
            ' byte with the DataSet schema so an identical copy is not added twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As MemoryStream = New MemoryStream()
                Dim s2 As MemoryStream = New MemoryStream()
                Try 
                    Dim schema As XmlSchema = Nothing
                    ' The DataSet schema is written to s1 once, and each candidate is rewritten
                    ' into s2 after s2 is emptied.
                    dsSchema.Write(s1)
                    Dim schemas As IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal lengths are checked first, which lets schemas of different sizes
                        ' be skipped without a byte scan.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance together until the end of s1 or the first
                            ' unequal byte. For example, with two 100-byte streams that differ at
                            ' byte 40, the loop stops with s1.Position at 41 and the candidate is
                            ' rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the type is
                            ' returned without adding the schema again.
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
            ' Reached when the namespace is absent or no candidate matched exactly; a differing
            ' schema for the same namespace is added next to the existing ones.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(),  _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FILEREQUESTDataTable
        Inherits TypedTableBase(Of FILEREQUESTRow)
        
        ''' <summary>
        ''' Cached columns for the FILEREQUEST table, returned by the matching Column properties.
        ''' </summary>
        Private columnPKEY As DataColumn
        
        Private columnFILETYPE As DataColumn
        
        Private columnFILESUBTYPE As DataColumn
        
        Private columnFILENAME As DataColumn
        
        Private columnCONTEXT As DataColumn
        
        Private columnSUBDIR As DataColumn
        
        Private columnFILEEXISTSHANDLING As DataColumn
        
        Private columnSYNCHRONOUS As DataColumn
        
        Private columnGETORGFILE As DataColumn
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' Builds an empty FILEREQUEST table with its columns in place.
            MyBase.New
            Me.TableName = "FILEREQUEST"
            ' InitClass runs between BeginInit and EndInit, so the table is in initialization mode
            ' while its columns are added.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As DataTable)
            ' Works like the TARGETINFO constructor from a DataTable: name, prefix and capacity
            ' are always taken, and the other settings only where they differ from the source's
            ' DataSet.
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
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' After deserialization restores the columns, InitVars rebinds the cached fields so
            ' the column properties do not return Nothing.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYColumn() As DataColumn
            Get
                ' Each of these properties returns its cached field unchanged; it is Nothing until
                ' the fields have been bound.
                Return Me.columnPKEY
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FILETYPEColumn() As DataColumn
            Get
                Return Me.columnFILETYPE
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FILESUBTYPEColumn() As DataColumn
            Get
                Return Me.columnFILESUBTYPE
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FILENAMEColumn() As DataColumn
            Get
                Return Me.columnFILENAME
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CONTEXTColumn() As DataColumn
            Get
                Return Me.columnCONTEXT
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SUBDIRColumn() As DataColumn
            Get
                Return Me.columnSUBDIR
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FILEEXISTSHANDLINGColumn() As DataColumn
            Get
                Return Me.columnFILEEXISTSHANDLING
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SYNCHRONOUSColumn() As DataColumn
            Get
                Return Me.columnSYNCHRONOUS
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GETORGFILEColumn() As DataColumn
            Get
                Return Me.columnGETORGFILE
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Same as Rows.Count and hidden from designer property grids.
                Return Me.Rows.Count
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FILEREQUESTRow
            Get
                ' Relies on every row in this table being a FILEREQUESTRow, and an out-of-range
                ' index throws from the Rows indexer.
                Return CType(Me.Rows(index),FILEREQUESTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed row-change events that carry a FILEREQUESTRow instead of a plain DataRow.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEREQUESTRowChanging As FILEREQUESTRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEREQUESTRowChanged As FILEREQUESTRowChangeEventHandler
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEREQUESTRowDeleting As FILEREQUESTRowChangeEventHandler
        
    End Class
    
End Class
