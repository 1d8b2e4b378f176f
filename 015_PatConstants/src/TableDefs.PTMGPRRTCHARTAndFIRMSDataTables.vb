' Defines two strongly typed tables nested in the TableDefs dataset, each exposing its columns
' through cached fields and its rows as a typed row class. The fields are filled in one of two
' ways. InitClass creates the columns when a table is built from scratch. InitVars looks the
' columns up again by name after deserialization or cloning, so the fields and the column
' collection must always agree. Row creation goes through NewRow and NewRowFromBuilder, so every
' row is of the typed row class, which is what lets the indexer and add methods cast safely.
' GetTypedTableSchema supplies the XML schema type for XML serialization and registers the
' dataset's schema in the caller's schema set without duplicating an identical one.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PTMGPRRTCHARTDataTable
        Inherits Global.System.Data.TypedTableBase(Of PTMGPRRTCHARTRow)
        
        ''' <summary>
        ''' Builds a typed table from another table's settings without copying its columns or rows.
        ''' CaseSensitive, Locale and Namespace are set only where the source differs from its own
        ''' DataSet, so otherwise the new table keeps following the dataset it joins. table.DataSet
        ''' is read unconditionally, so the source table must belong to a dataset or this throws.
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
        ''' The base constructor restores schema and rows from the serialized data. InitClass does
        ''' not run on this path, so InitVars must bind the column fields to the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each column accessor returns the field bound by InitClass or InitVars. It is Nothing if
        ''' no column of that name existed when InitVars ran.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AKFAMSLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAKFAMSL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BEZEICHNUNGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBEZEICHNUNG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PROCESS_VALUEDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROCESS_VALUEDB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PROCESS_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROCESS_VALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property STARTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTARTDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ENDDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENDDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SPANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPAN
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps this out of designer property grids. The count comes from Rows,
        ''' so it includes rows marked deleted but not yet accepted.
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
        ''' The cast cannot fail because NewRowFromBuilder makes every row of this table a
        ''' PTMGPRRTCHARTRow. An index outside 0 to Count-1 throws from the Rows lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PTMGPRRTCHARTRow
            Get
                Return CType(Me.Rows(index),PTMGPRRTCHARTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The row must be detached and created by this table's NewRow or NewPTMGPRRTCHARTRow.
        ''' Rows.Add rejects a row that belongs to another table or is already in this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPTMGPRRTCHARTRow(ByVal row As PTMGPRRTCHARTRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are assigned by position through ItemArray, so their order must match the column
        ''' order InitClass creates. For example, passing "A","B","C","D",d1,d2,30 gives SPAN = 30.
        ''' Reordering columns in InitClass without changing this array would put values in the
        ''' wrong columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPTMGPRRTCHARTRow(ByVal AKFAMSL As String, ByVal BEZEICHNUNG As String, ByVal PROCESS_VALUEDB As String, ByVal PROCESS_VALUE As String, ByVal STARTDATE As Date, ByVal ENDDATE As Date, ByVal SPAN As Integer) As PTMGPRRTCHARTRow
            Dim rowPTMGPRRTCHARTRow As PTMGPRRTCHARTRow = CType(Me.NewRow,PTMGPRRTCHARTRow)
            Dim columnValuesArray() As Object = New Object() {AKFAMSL, BEZEICHNUNG, PROCESS_VALUEDB, PROCESS_VALUE, STARTDATE, ENDDATE, SPAN}
            ' Assigning ItemArray converts each value to its column type. A value that cannot be
            ' converted throws here, before the row is added.
            rowPTMGPRRTCHARTRow.ItemArray = columnValuesArray
            ' Adding raises the row changing and changed notifications with action Add, so typed
            ' event handlers see the row already filled.
            Me.Rows.Add(rowPTMGPRRTCHARTRow)
            Return rowPTMGPRRTCHARTRow
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema into a fresh instance obtained from CreateInstance.
        ''' InitVars then rebinds the clone's column fields by name, so its typed accessors refer to
        ''' the columns actually in the clone's collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PTMGPRRTCHARTDataTable = CType(MyBase.Clone,PTMGPRRTCHARTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base table calls this whenever it needs an empty table of the same type, such as in
        ''' Clone, so the result can be cast back to PTMGPRRTCHARTDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PTMGPRRTCHARTDataTable()
        End Function
        
        ''' <summary>
        ''' Lookups are by column name, and the string indexer returns Nothing for an unknown name.
        ''' A missing column therefore leaves its field Nothing instead of raising an error. This
        ''' must run after the columns are in the collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAKFAMSL = MyBase.Columns("AKFAMSL")
            Me.columnBEZEICHNUNG = MyBase.Columns("BEZEICHNUNG")
            Me.columnPROCESS_VALUEDB = MyBase.Columns("PROCESS_VALUEDB")
            Me.columnPROCESS_VALUE = MyBase.Columns("PROCESS_VALUE")
            Me.columnSTARTDATE = MyBase.Columns("STARTDATE")
            Me.columnENDDATE = MyBase.Columns("ENDDATE")
            Me.columnSPAN = MyBase.Columns("SPAN")
        End Sub
        
        ''' <summary>
        ''' The order of Columns.Add calls fixes the column ordinals that the value-list overload of
        ''' AddPTMGPRRTCHARTRow relies on. MappingType.Element makes each value serialize as a child
        ''' XML element of the row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAKFAMSL = New Global.System.Data.DataColumn("AKFAMSL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAKFAMSL)
            Me.columnBEZEICHNUNG = New Global.System.Data.DataColumn("BEZEICHNUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBEZEICHNUNG)
            Me.columnPROCESS_VALUEDB = New Global.System.Data.DataColumn("PROCESS_VALUEDB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROCESS_VALUEDB)
            Me.columnPROCESS_VALUE = New Global.System.Data.DataColumn("PROCESS_VALUE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROCESS_VALUE)
            Me.columnSTARTDATE = New Global.System.Data.DataColumn("STARTDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTARTDATE)
            Me.columnENDDATE = New Global.System.Data.DataColumn("ENDDATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENDDATE)
            Me.columnSPAN = New Global.System.Data.DataColumn("SPAN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPAN)
            ' With Unspecified mode, the date values are stored and written to XML without a time
            ' zone offset, and no local or UTC conversion is applied when reading them back.
            Me.columnSTARTDATE.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
            Me.columnENDDATE.DateTimeMode = Global.System.Data.DataSetDateTime.Unspecified
        End Sub
        
        ''' <summary>
        ''' The returned row is detached until passed to AddPTMGPRRTCHARTRow. Columns that are never
        ''' set stay DBNull, since InitClass gives them no default values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPTMGPRRTCHARTRow() As PTMGPRRTCHARTRow
            Return CType(Me.NewRow,PTMGPRRTCHARTRow)
        End Function
        
        ''' <summary>
        ''' NewRow on the base table calls this, which is how every row created for this table
        ''' becomes a PTMGPRRTCHARTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PTMGPRRTCHARTRow(builder)
        End Function
        
        ''' <summary>
        ''' The base table uses this type when it allocates row arrays, so those arrays can hold the
        ''' typed rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PTMGPRRTCHARTRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so untyped RowChanged listeners are notified before typed
        ''' ones. The check on the event's backing field skips building the typed event arguments
        ''' when nobody has subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PTMGPRRTCHARTRowChangedEvent) Is Nothing) Then
                RaiseEvent PTMGPRRTCHARTRowChanged(Me, New PTMGPRRTCHARTRowChangeEvent(CType(e.Row,PTMGPRRTCHARTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PTMGPRRTCHARTRowChangingEvent) Is Nothing) Then
                RaiseEvent PTMGPRRTCHARTRowChanging(Me, New PTMGPRRTCHARTRowChangeEvent(CType(e.Row,PTMGPRRTCHARTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' By the time this runs the row is already deleted, so typed handlers can read only its
        ''' original-version values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PTMGPRRTCHARTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PTMGPRRTCHARTRowDeleted(Me, New PTMGPRRTCHARTRowChangeEvent(CType(e.Row,PTMGPRRTCHARTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PTMGPRRTCHARTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PTMGPRRTCHARTRowDeleting(Me, New PTMGPRRTCHARTRowChangeEvent(CType(e.Row,PTMGPRRTCHARTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove detaches the row entirely instead of marking it deleted. No deletion is
        ''' recorded, so a later update of the data source will not see it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePTMGPRRTCHARTRow(ByVal row As PTMGPRRTCHARTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the complex type describing this table for XML serialization. Its content is an
        ''' inline schema followed by one diffgram, and it carries attributes that identify the
        ''' dataset namespace and the table type. It also ensures the dataset's own schema is
        ''' present in xs. A new TableDefs is created only to read its namespace and schema.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TableDefs = New TableDefs()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace.
            ' Decimal.MaxValue is how XmlSchemaAny expresses an unbounded MaxOccurs. Lax
            ' processing validates those elements only when their schema is known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires exactly one element from the diffgram namespace, since
            ' MinOccurs is 1 and MaxOccurs keeps its default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attribute values let a reader of the schema map the element back to this
            ' dataset's namespace and to the PTMGPRRTCHARTDataTable type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PTMGPRRTCHARTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' If xs already holds schemas for the dataset's target namespace, each is compared
            ' byte by byte with this dataset's serialized schema, so an identical copy is not
            ' added twice.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s1 holds this dataset's schema and is written once. s2 is truncated and
                        ' rewritten for every candidate schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Only schemas of equal serialized length are compared further. For
                        ' example, 100 bytes against 120 bytes moves straight on to the next
                        ' candidate.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' The inner loop stops at the first differing byte or at the end of
                            ' s1, so Position equals Length only when every byte matched. With a
                            ' mismatch at byte 40 of 100, both streams stop at position 40 and the
                            ' next candidate is tried.
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already in the set, so the type is
                                ' returned without adding anything.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no schema for the namespace exists or none is identical. A schema with
            ' the same namespace but different content is then added alongside the existing one.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FIRMSDataTable
        Inherits Global.System.Data.TypedTableBase(Of FIRMSRow)
        
        ''' <summary>
        ''' Sets the table name, then creates the columns between BeginInit and EndInit. InitClass
        ''' binds the column fields itself, so InitVars is not needed on this path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FIRMS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' The same settings are copied, under the same only-if-different rule, as in the
        ''' PTMGPRRTCHART constructor of this form. Columns and rows are not copied, and the source
        ''' must belong to a dataset.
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
        ''' Schema and rows come from the serialized data. InitVars then binds the FIRM and DESC
        ''' fields by name, because InitClass does not run here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the field bound by InitClass or InitVars. It is Nothing if the column was absent
        ''' when InitVars ran.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FIRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIRM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESC
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from designer property grids. The count includes rows marked deleted but not yet
        ''' accepted.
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
        ''' The cast relies on every row of this table being a FIRMSRow. An index outside 0 to
        ''' Count-1 throws from the Rows lookup.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FIRMSRow
            Get
                Return CType(Me.Rows(index),FIRMSRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The compiler backs each event with a FIRMSRowChangingEvent or FIRMSRowChangedEvent
        ''' field. The Nothing check before RaiseEvent tests that field, as the PTMGPRRTCHART
        ''' handlers above do.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIRMSRowChanging As FIRMSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIRMSRowChanged As FIRMSRowChangeEventHandler
        
    End Class
    
End Class
