' Defines two strongly typed tables inside the TableDefs DataSet. FUNCDataTable has three String
' columns and a unique constraint on FUNCPROFILE. FNBDDataTable has ten columns held in private
' fields and exposed through read-only properties. Rows are added through AddXRow overloads, which
' get a typed row from NewRow via NewRowFromBuilder, fill ItemArray in column order and then add
' it to Rows, where constraints are checked. Whenever a table comes from cloning or
' deserialization, InitVars must run to point the column fields at that table's own columns. Base
' row notifications are raised again as typed events only when a handler is attached.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FUNCDataTable
        Inherits Global.System.Data.TypedTableBase(Of FUNCRow)
        
        ''' <summary>
        ''' Raised from OnRowChanging, before a row change is committed, after the untyped
        ''' RowChanging handlers have run.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FUNCRowChanging As FUNCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FUNCRowChanged As FUNCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FUNCRowDeleting As FUNCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FUNCRowDeleted As FUNCRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFUNCRow(ByVal row As FUNCRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddFUNCRow(ByVal FUNCPROFILE As String, ByVal FNBDBER As String, ByVal FNCOBER As String) As FUNCRow
            ' NewRow goes through NewRowFromBuilder, which creates a FUNCRow, so this cast
            ' succeeds.
            Dim rowFUNCRow As FUNCRow = CType(Me.NewRow,FUNCRow)
            ' The values are placed by position in the order InitClass adds the columns:
            ' FUNCPROFILE, FNBDBER, FNCOBER. All three are String, so swapped arguments are stored
            ' in the wrong columns without any error.
            Dim columnValuesArray() As Object = New Object() {FUNCPROFILE, FNBDBER, FNCOBER}
            rowFUNCRow.ItemArray = columnValuesArray
            ' FUNC_PKEY is checked here. If "A" is added twice, the second call throws and its row
            ' stays detached.
            Me.Rows.Add(rowFUNCRow)
            Return rowFUNCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone gets its copy from CreateInstance, so the cast holds. InitVars then
            ' looks up the copy's columns by name, so the copy's column fields point at its own
            ' columns and not at this table's.
            Dim cln As FUNCDataTable = CType(MyBase.Clone,FUNCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base DataTable calls this when it needs an empty instance of the same derived
            ' type, as in Clone.
            Return New FUNCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFUNCPROFILE = MyBase.Columns("FUNCPROFILE")
            Me.columnFNBDBER = MyBase.Columns("FNBDBER")
            Me.columnFNCOBER = MyBase.Columns("FNCOBER")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFUNCPROFILE = New Global.System.Data.DataColumn("FUNCPROFILE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUNCPROFILE)
            Me.columnFNBDBER = New Global.System.Data.DataColumn("FNBDBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFNBDBER)
            Me.columnFNCOBER = New Global.System.Data.DataColumn("FNCOBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFNCOBER)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FUNC_PKEY", New Global.System.Data.DataColumn() {Me.columnFUNCPROFILE}, false))
            ' Keeps the column's Unique flag set to True, matching the FUNC_PKEY constraint added
            ' just above.
            Me.columnFUNCPROFILE.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFUNCRow() As FUNCRow
            ' The new row is detached and counts toward no constraint until it is passed to
            ' AddFUNCRow.
            Return CType(Me.NewRow,FUNCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow calls this hook, which is what makes every row created by this table a
            ' FUNCRow.
            Return New FUNCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to use when it creates typed row arrays.
            Return GetType(FUNCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so untyped RowChanged subscribers are notified before
            ' the typed event is raised.
            MyBase.OnRowChanged(e)
            ' FUNCRowChangedEvent is the delegate field behind the event. Checking it for Nothing
            ' skips building the typed argument when no one is listening.
            If (Not (Me.FUNCRowChangedEvent) Is Nothing) Then
                RaiseEvent FUNCRowChanged(Me, New FUNCRowChangeEvent(CType(e.Row,FUNCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order as OnRowChanged: untyped RowChanging handlers first, then the typed event
            ' if it has a handler.
            MyBase.OnRowChanging(e)
            If (Not (Me.FUNCRowChangingEvent) Is Nothing) Then
                RaiseEvent FUNCRowChanging(Me, New FUNCRowChangeEvent(CType(e.Row,FUNCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Passes the deleted row on as a FUNCRow, using the same order and the same Nothing
            ' check as the other overrides.
            MyBase.OnRowDeleted(e)
            If (Not (Me.FUNCRowDeletedEvent) Is Nothing) Then
                RaiseEvent FUNCRowDeleted(Me, New FUNCRowChangeEvent(CType(e.Row,FUNCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a row deletion, after the base handler has run, and only when a typed
            ' handler is attached.
            MyBase.OnRowDeleting(e)
            If (Not (Me.FUNCRowDeletingEvent) Is Nothing) Then
                RaiseEvent FUNCRowDeleting(Me, New FUNCRowChangeEvent(CType(e.Row,FUNCRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFUNCRow(ByVal row As FUNCRow)
            ' Rows.Remove takes the row out at once and leaves it detached. Unlike Delete, it
            ' leaves no Deleted row to send later as a delete.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As TableDefs = New TableDefs()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue as MaxOccurs is written as an unbounded maximum.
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
            ' Taken from a new TableDefs instance, so the fixed value is the DataSet's default
            ' namespace and not that of any table in use.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FUNCDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This is the schema of the whole DataSet, so each table's schema call adds the same
            ' schema to xs.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already has schemas for this namespace, each one is written out and compared
            ' byte by byte with the DataSet schema. For example, on a second call with the same
            ' xs, the copy added by the first call matches, and the method returns without adding
            ' a duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is written once. Each candidate schema is then written
                    ' into s2 and compared with it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clears s2 so that each candidate is written into an empty stream and
                        ' bytes from an earlier, longer schema do not remain.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte loop runs only
                        ' when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per step. The loop stops at the end
                            ' of s1 or at the first byte that differs.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' s1 can only be at its end when every byte matched, which means an
                            ' identical schema is already in xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block runs on the early Return as well, so both streams are
                    ' closed on every path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no stored schema matches. A schema with the
            ' same namespace but different content is then added next to the existing one.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FNBDDataTable
        Inherits Global.System.Data.TypedTableBase(Of FNBDRow)
        
        ''' <summary>
        ''' All ten column fields are set by InitClass or InitVars and read back through the Column
        ''' properties below.
        ''' </summary>
        Private columnPKEY As Global.System.Data.DataColumn
        
        Private columnBEZEICHNUNG As Global.System.Data.DataColumn
        
        Private columnCOREFUNCBER As Global.System.Data.DataColumn
        
        Private columnBARDOCKSTYLE As Global.System.Data.DataColumn
        
        Private columnFIXED As Global.System.Data.DataColumn
        
        Private columnUSEWHOLEROW As Global.System.Data.DataColumn
        
        Private columnBARITEMPAINTSTYLEBER As Global.System.Data.DataColumn
        
        Private columnRIBBONDISPLAYTEXT As Global.System.Data.DataColumn
        
        Private columnICON As Global.System.Data.DataColumn
        
        Private columnRIBBONPAGECAPTION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FNBD"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString culture names, not by object identity.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each Column property returns its cached field. Code that uses these properties needs the
        ''' fields to be bound to this table's columns, which the constructors and Clone do through
        ''' InitClass or InitVars.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPKEY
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
        Public ReadOnly Property COREFUNCBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOREFUNCBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BARDOCKSTYLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBARDOCKSTYLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FIXEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIXED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property USEWHOLEROWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSEWHOLEROW
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BARITEMPAINTSTYLEBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBARITEMPAINTSTYLEBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RIBBONDISPLAYTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIBBONDISPLAYTEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ICONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RIBBONPAGECAPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIBBONPAGECAPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted that have not yet been accepted or
                ' removed.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FNBDRow
            Get
                ' Valid indexes run from 0 to Count - 1. An index outside that range makes the row
                ' collection throw IndexOutOfRangeException.
                Return CType(Me.Rows(index),FNBDRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Raised from the row-changing notification, before the change is committed, for typed
        ''' handlers of FNBD rows.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNBDRowChanging As FNBDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNBDRowChanged As FNBDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNBDRowDeleting As FNBDRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNBDRowDeleted As FNBDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFNBDRow(ByVal row As FNBDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddFNBDRow(ByVal PKEY As String, ByVal BEZEICHNUNG As String, ByVal COREFUNCBER As String, ByVal BARDOCKSTYLE As Long, ByVal FIXED As Boolean, ByVal USEWHOLEROW As Boolean, ByVal BARITEMPAINTSTYLEBER As String, ByVal RIBBONDISPLAYTEXT As String, ByVal ICON As String, ByVal RIBBONPAGECAPTION As String) As FNBDRow
            Dim rowFNBDRow As FNBDRow = CType(Me.NewRow,FNBDRow)
            ' Element i of the array goes into column i, so the arguments must keep this column
            ' order. BARDOCKSTYLE is stored boxed as a Long, and FIXED and USEWHOLEROW are stored
            ' boxed as Booleans.
            Dim columnValuesArray() As Object = New Object() {PKEY, BEZEICHNUNG, COREFUNCBER, BARDOCKSTYLE, FIXED, USEWHOLEROW, BARITEMPAINTSTYLEBER, RIBBONDISPLAYTEXT, ICON, RIBBONPAGECAPTION}
            rowFNBDRow.ItemArray = columnValuesArray
            ' The row is added to the table only after every value has been set, so constraints
            ' are checked against the complete row.
            Me.Rows.Add(rowFNBDRow)
            Return rowFNBDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' As in FUNCDataTable, the base clone is created through the derived type, and
            ' InitVars then binds the copy's ten column fields to the copy's own columns.
            Dim cln As FNBDDataTable = CType(MyBase.Clone,FNBDDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
