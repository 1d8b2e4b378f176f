' Defines typed in-memory tables inside the TableDefs DataSet: one holds metadata about stored
' content streams (chunk offset and position, compression flag, creator and modifier, dates, MIME
' type, object ids, stream length), the other holds two string columns, PKEY and Bezeichnung. Each
' table builds its columns in InitClass and keeps them in fields. InitVars re-binds those fields
' by column name when a table is created without InitClass, as after Clone or deserialization, so
' it must run before the column fields are used. Rows are added either as prebuilt rows or from
' positional values, and the base table's row notifications are raised again as typed events.
' GetTypedTableSchema supplies the XML schema type used when the table is serialized, and adds the
' DataSet schema to the caller's schema set only when no byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CONTENTSTREAMINFODataTable
        Inherits Global.System.Data.TypedTableBase(Of CONTENTSTREAMINFORow)
        
        ''' <summary>
        ''' Raised from OnRowChanged after the base table's own RowChanged handling, with the row
        ''' already cast to CONTENTSTREAMINFORow and the DataRowAction passed through unchanged.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONTENTSTREAMINFORowChanged As CONTENTSTREAMINFORowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting, before the row is marked deleted, so handlers can still read
        ''' its current values.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONTENTSTREAMINFORowDeleting As CONTENTSTREAMINFORowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted, once the base table has finished deleting the row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CONTENTSTREAMINFORowDeleted As CONTENTSTREAMINFORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCONTENTSTREAMINFORow(ByVal row As CONTENTSTREAMINFORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCONTENTSTREAMINFORow(ByVal CHUNKOFFSET As Long, ByVal CHUNKPOSITION As Integer, ByVal COMPRESSED As Boolean, ByVal CREATEDBY As String, ByVal CREATIONDATE As Date, ByVal ISVERSIONSERIESID As Boolean, ByVal LASTMODIFICATIONDATE As Date, ByVal LASTMODIFIEDBY As String, ByVal MIMETYPE As String, ByVal NAME As String, ByVal OBJECTID As String, ByVal OBJECTTYPEID As String, ByVal STREAMLENGTH As Long, ByVal TRANSFERTICKET As String) As CONTENTSTREAMINFORow
            Dim rowCONTENTSTREAMINFORow As CONTENTSTREAMINFORow = CType(Me.NewRow,CONTENTSTREAMINFORow)
            ' Array order must match column order. For example CHUNKOFFSET lands in column 0 and
            ' TRANSFERTICKET in column 13. Reordering the columns without reordering this array
            ' would put values in the wrong columns, or fail when a String is converted into a
            ' Long column.
            Dim columnValuesArray() As Object = New Object() {CHUNKOFFSET, CHUNKPOSITION, COMPRESSED, CREATEDBY, CREATIONDATE, ISVERSIONSERIESID, LASTMODIFICATIONDATE, LASTMODIFIEDBY, MIMETYPE, NAME, OBJECTID, OBJECTTYPEID, STREAMLENGTH, TRANSFERTICKET}
            rowCONTENTSTREAMINFORow.ItemArray = columnValuesArray
            ' The row joins the table only here, which fires the Changing and Changed events with
            ' the Add action and checks constraints; before this line the row is detached.
            Me.Rows.Add(rowCONTENTSTREAMINFORow)
            Return rowCONTENTSTREAMINFORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates the new table through CreateInstance, so the cast to the
            ' typed table holds; it copies the columns but leaves the clone's typed column fields
            ' unset.
            Dim cln As CONTENTSTREAMINFODataTable = CType(MyBase.Clone,CONTENTSTREAMINFODataTable)
            ' Looks each column up by name so the clone's fields point at the clone's own columns.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Used by the base table whenever it needs a new instance of the same type, such as in
            ' Clone.
            Return New CONTENTSTREAMINFODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCHUNKOFFSET = MyBase.Columns("CHUNKOFFSET")
            Me.columnCHUNKPOSITION = MyBase.Columns("CHUNKPOSITION")
            Me.columnCOMPRESSED = MyBase.Columns("COMPRESSED")
            Me.columnCREATEDBY = MyBase.Columns("CREATEDBY")
            Me.columnCREATIONDATE = MyBase.Columns("CREATIONDATE")
            Me.columnISVERSIONSERIESID = MyBase.Columns("ISVERSIONSERIESID")
            Me.columnLASTMODIFICATIONDATE = MyBase.Columns("LASTMODIFICATIONDATE")
            Me.columnLASTMODIFIEDBY = MyBase.Columns("LASTMODIFIEDBY")
            Me.columnMIMETYPE = MyBase.Columns("MIMETYPE")
            Me.columnNAME = MyBase.Columns("NAME")
            Me.columnOBJECTID = MyBase.Columns("OBJECTID")
            Me.columnOBJECTTYPEID = MyBase.Columns("OBJECTTYPEID")
            Me.columnSTREAMLENGTH = MyBase.Columns("STREAMLENGTH")
            Me.columnTRANSFERTICKET = MyBase.Columns("TRANSFERTICKET")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCHUNKOFFSET = New Global.System.Data.DataColumn("CHUNKOFFSET", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHUNKOFFSET)
            Me.columnCHUNKPOSITION = New Global.System.Data.DataColumn("CHUNKPOSITION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHUNKPOSITION)
            Me.columnCOMPRESSED = New Global.System.Data.DataColumn("COMPRESSED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMPRESSED)
            Me.columnCREATEDBY = New Global.System.Data.DataColumn("CREATEDBY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATEDBY)
            Me.columnCREATIONDATE = New Global.System.Data.DataColumn("CREATIONDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREATIONDATE)
            Me.columnISVERSIONSERIESID = New Global.System.Data.DataColumn("ISVERSIONSERIESID", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISVERSIONSERIESID)
            Me.columnLASTMODIFICATIONDATE = New Global.System.Data.DataColumn("LASTMODIFICATIONDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTMODIFICATIONDATE)
            Me.columnLASTMODIFIEDBY = New Global.System.Data.DataColumn("LASTMODIFIEDBY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLASTMODIFIEDBY)
            Me.columnMIMETYPE = New Global.System.Data.DataColumn("MIMETYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMIMETYPE)
            Me.columnNAME = New Global.System.Data.DataColumn("NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            Me.columnOBJECTID = New Global.System.Data.DataColumn("OBJECTID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBJECTID)
            Me.columnOBJECTTYPEID = New Global.System.Data.DataColumn("OBJECTTYPEID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBJECTTYPEID)
            Me.columnSTREAMLENGTH = New Global.System.Data.DataColumn("STREAMLENGTH", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTREAMLENGTH)
            Me.columnTRANSFERTICKET = New Global.System.Data.DataColumn("TRANSFERTICKET", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRANSFERTICKET)
            ' Both date columns use Unspecified, so stored values keep an unspecified kind instead
            ' of the default UnspecifiedLocal. The mode is set here, while the table is still
            ' empty, when it can be changed without restriction.
            Me.columnCREATIONDATE.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
            Me.columnLASTMODIFICATIONDATE.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCONTENTSTREAMINFORow() As CONTENTSTREAMINFORow
            ' Returns a detached row with column defaults; it becomes part of the table only once
            ' passed to AddCONTENTSTREAMINFORow or Rows.Add.
            Return CType(Me.NewRow,CONTENTSTREAMINFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base NewRow creates every row through this override, which is why the casts to
            ' CONTENTSTREAMINFORow in this class succeed.
            Return New CONTENTSTREAMINFORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the base table, so rows and row arrays it creates
            ' internally have the typed element type.
            Return GetType(CONTENTSTREAMINFORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base handling runs first, so plain DataTable RowChanged subscribers see the change
            ' before typed subscribers. CONTENTSTREAMINFORowChangedEvent is the event's hidden
            ' backing delegate; the check skips building event arguments when nobody listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.CONTENTSTREAMINFORowChangedEvent) Is Nothing) Then
                RaiseEvent CONTENTSTREAMINFORowChanged(Me, New CONTENTSTREAMINFORowChangeEvent(CType(e.Row,CONTENTSTREAMINFORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern as OnRowChanged: base notification first, then the typed event only if
            ' it has a handler.
            MyBase.OnRowChanging(e)
            If (Not (Me.CONTENTSTREAMINFORowChangingEvent) Is Nothing) Then
                RaiseEvent CONTENTSTREAMINFORowChanging(Me, New CONTENTSTREAMINFORowChangeEvent(CType(e.Row,CONTENTSTREAMINFORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base deletion notification first, then the typed Deleted event only if it has a
            ' handler.
            MyBase.OnRowDeleted(e)
            If (Not (Me.CONTENTSTREAMINFORowDeletedEvent) Is Nothing) Then
                RaiseEvent CONTENTSTREAMINFORowDeleted(Me, New CONTENTSTREAMINFORowChangeEvent(CType(e.Row,CONTENTSTREAMINFORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base Deleting notification first, then the typed event, while the row is still
            ' intact.
            MyBase.OnRowDeleting(e)
            If (Not (Me.CONTENTSTREAMINFORowDeletingEvent) Is Nothing) Then
                RaiseEvent CONTENTSTREAMINFORowDeleting(Me, New CONTENTSTREAMINFORowChangeEvent(CType(e.Row,CONTENTSTREAMINFORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCONTENTSTREAMINFORow(ByVal row As CONTENTSTREAMINFORow)
            ' Rows.Remove takes the row out entirely instead of marking it Deleted, so no pending
            ' deletion is left for the change tracking to report.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh TableDefs is created only to read its namespace and its serializable schema.
            Dim ds As TableDefs = New TableDefs()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes this wildcard optional and
            ' unbounded.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one diffgram element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CONTENTSTREAMINFODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the set already holds schemas for this target namespace, each is compared with
            ' the DataSet schema by serializing both to memory and checking them byte for byte.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once; only s2 is rewritten for each candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 lets one stream be reused for every candidate, without
                        ' bytes left over from a longer earlier schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A cheap length check first; for example a 1200-byte and a 1180-byte
                        ' schema skip the byte loop altogether.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams one byte at a time and stops at the end of s1
                            ' or at the first pair of unequal bytes.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Position equals Length only if every byte matched. A mismatch at
                            ' byte index 40 leaves Position at 41, because ReadByte advanced
                            ' before the comparison failed.
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already present, so the type is returned
                                ' without adding a duplicate to the set.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return above.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DUMMYDataTable
        Inherits Global.System.Data.TypedTableBase(Of DUMMYRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' Sets the table name, then wraps InitClass in BeginInit and EndInit so column setup
            ' is completed as one initialization.
            MyBase.New
            Me.TableName = "DUMMY"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
            ' DataSet, so values that match stay inherited from whichever DataSet this table
            ' joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, that is by culture name.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns and rows from the serialized data; InitVars then binds
            ' the column fields by name, and InitClass is not run, so no duplicate columns are
            ' created.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPKEY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DUMMYRow
            Get
                Return CType(Me.Rows(index),DUMMYRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterpart of the base RowChanging event; handlers receive a DUMMYRowChangeEvent.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DUMMYRowChanging As DUMMYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DUMMYRowChanged As DUMMYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DUMMYRowDeleting As DUMMYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DUMMYRowDeleted As DUMMYRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDUMMYRow(ByVal row As DUMMYRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDUMMYRow(ByVal PKEY As String, ByVal Bezeichnung As String) As DUMMYRow
            Dim rowDUMMYRow As DUMMYRow = CType(Me.NewRow,DUMMYRow)
            Dim columnValuesArray() As Object = New Object() {PKEY, Bezeichnung}
            rowDUMMYRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDUMMYRow)
            Return rowDUMMYRow
        End Function
        
    End Class
    
End Class
