' Typed DataSet tables for file requests and external-resource requests. Each table keeps one
' field per column, hands out typed rows, and re-raises the base row events with those typed rows.
' Rows come from NewRow through NewRowFromBuilder, so every row is the table's own row class. The
' Add...Row overloads fill a row by position through ItemArray, so argument order must match
' column order. After a clone or deserialization, InitVars must run so the column fields point at
' the columns the table actually holds. FILEREQUEST's GetTypedTableSchema supplies the XML schema
' and adds the dataset schema to a schema set unless an identical copy is already there.
Partial Public Class TableDefs
    Inherits DataSet

    Partial Class FILEREQUESTDataTable
        Inherits TypedTableBase(Of FILEREQUESTRow)

        ''' <summary>
        ''' OnRowDeleted raises this after the base event, passing the typed row and the action that
        ''' triggered the delete.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Event FILEREQUESTRowDeleted As FILEREQUESTRowChangeEventHandler

        ''' <summary>
        ''' The row should come from NewFILEREQUESTRow on this same table. DataRowCollection.Add
        ''' throws if the row belongs to another table or is already in this one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overloads Sub AddFILEREQUESTRow(ByVal row As FILEREQUESTRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' ItemArray assigns values by position, so argument order must match column ordinals. For
        ''' example, PKEY goes to column 0, FILEEXISTSHANDLING to column 6 and GETORGFILE to column
        ''' 8, the order InitClass adds them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overloads Function AddFILEREQUESTRow(ByVal PKEY As String, ByVal FILETYPE As Long, ByVal FILESUBTYPE As String, ByVal FILENAME As String, ByVal CONTEXT As String, ByVal SUBDIR As String, ByVal FILEEXISTSHANDLING As Long, ByVal SYNCHRONOUS As Boolean, ByVal GETORGFILE As Boolean) As FILEREQUESTRow
            Dim rowFILEREQUESTRow As FILEREQUESTRow = CType(Me.NewRow, FILEREQUESTRow)
            Dim columnValuesArray() As Object = New Object() {PKEY, FILETYPE, FILESUBTYPE, FILENAME, CONTEXT, SUBDIR, FILEEXISTSHANDLING, SYNCHRONOUS, GETORGFILE}
            ' Values are converted to the column types here, on a detached row. If a conversion
            ' fails, the exception comes before Rows.Add, so the table is left unchanged.
            rowFILEREQUESTRow.ItemArray = columnValuesArray
            ' Adding raises RowChanging and RowChanged with the Add action, and the overrides
            ' below pass these on as the typed events.
            Me.Rows.Add(rowFILEREQUESTRow)
            Return rowFILEREQUESTRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone builds the copy through CreateInstance, which is why the cast holds.
            ' InitVars then rebinds the cached column fields to the columns the clone holds.
            Dim cln As FILEREQUESTDataTable = CType(MyBase.Clone, FILEREQUESTDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Function CreateInstance() As DataTable
            ' The base class calls this when it needs a new instance of this table. Returning a
            ' plain DataTable would make the cast in Clone fail.
            Return New FILEREQUESTDataTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name, so it must run after the columns exist; a name not found
        ''' in the collection leaves its field Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Friend Sub InitVars()
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnFILETYPE = MyBase.Columns("FILETYPE")
            Me.columnFILESUBTYPE = MyBase.Columns("FILESUBTYPE")
            Me.columnFILENAME = MyBase.Columns("FILENAME")
            Me.columnCONTEXT = MyBase.Columns("CONTEXT")
            Me.columnSUBDIR = MyBase.Columns("SUBDIR")
            Me.columnFILEEXISTSHANDLING = MyBase.Columns("FILEEXISTSHANDLING")
            Me.columnSYNCHRONOUS = MyBase.Columns("SYNCHRONOUS")
            Me.columnGETORGFILE = MyBase.Columns("GETORGFILE")
        End Sub

        ''' <summary>
        ''' Add order fixes the ordinals 0 to 8 that AddFILEREQUESTRow relies on. Element mapping
        ''' writes each value as a child element in XML, and no column gets an expression.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Private Sub InitClass()
            Me.columnPKEY = New DataColumn("PKEY", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEY)
            Me.columnFILETYPE = New DataColumn("FILETYPE", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFILETYPE)
            Me.columnFILESUBTYPE = New DataColumn("FILESUBTYPE", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFILESUBTYPE)
            Me.columnFILENAME = New DataColumn("FILENAME", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFILENAME)
            Me.columnCONTEXT = New DataColumn("CONTEXT", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTEXT)
            Me.columnSUBDIR = New DataColumn("SUBDIR", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUBDIR)
            Me.columnFILEEXISTSHANDLING = New DataColumn("FILEEXISTSHANDLING", GetType(Long), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFILEEXISTSHANDLING)
            Me.columnSYNCHRONOUS = New DataColumn("SYNCHRONOUS", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSYNCHRONOUS)
            Me.columnGETORGFILE = New DataColumn("GETORGFILE", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGETORGFILE)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Function NewFILEREQUESTRow() As FILEREQUESTRow
            ' The row stays detached, with no events raised, until it is passed to
            ' AddFILEREQUESTRow.
            Return CType(Me.NewRow, FILEREQUESTRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' NewRow on the base table calls this, so every row in this table is a FILEREQUESTRow;
            ' the casts in the event overrides depend on it.
            Return New FILEREQUESTRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base table which row class to use when it builds arrays of rows.
            Return GetType(FILEREQUESTRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call comes first, so handlers of the untyped RowChanged event run before
            ' handlers of the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent FILEREQUESTRowChanged(Me, New FILEREQUESTRowChangeEvent(CType(e.Row, FILEREQUESTRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Also raised before a proposed change is applied; an exception thrown from a handler
            ' travels back to the code that changed the row.
            MyBase.OnRowChanging(e)
            RaiseEvent FILEREQUESTRowChanging(Me, New FILEREQUESTRowChangeEvent(CType(e.Row, FILEREQUESTRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' By this point the row is marked deleted, so its current values can't be read;
            ' handlers must ask for the Original version.
            MyBase.OnRowDeleted(e)
            RaiseEvent FILEREQUESTRowDeleted(Me, New FILEREQUESTRowChangeEvent(CType(e.Row, FILEREQUESTRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised while the row's values can still be read, before the delete is applied.
            MyBase.OnRowDeleting(e)
            RaiseEvent FILEREQUESTRowDeleting(Me, New FILEREQUESTRowChangeEvent(CType(e.Row, FILEREQUESTRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub RemoveFILEREQUESTRow(ByVal row As FILEREQUESTRow)
            ' Remove takes the row out at once instead of marking it deleted, so the row leaves no
            ' pending change behind; row.Delete keeps that change.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' Builds a complex type whose sequence holds two wildcards and two fixed attributes
            ' that name the dataset namespace and this table type.
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' This instance exists only to read the dataset's Namespace and serializable schema.
            Dim ds As TableDefs = New TableDefs()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            ' Allows any number of elements from the XML Schema namespace, from zero up to
            ' Decimal.MaxValue. Lax processing validates an element only when its declaration is
            ' known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            ' Requires at least one diffgram element; MaxOccurs keeps its default of 1.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FILEREQUESTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema must be present in xs before return, either as a copy already
            ' there or by the Add below.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A byte-by-byte check is needed only when the set already holds schemas for this
            ' target namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once; each candidate is compared against these
                    ' bytes.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' Truncates s2 so that each candidate's bytes replace the previous one's.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different lengths can't match, so the byte loop runs only
                        ' when the lengths are equal.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' ReadByte advances both streams even on a mismatch. If two 120-byte
                            ' schemas differ at byte 40, the loop exits with Position 40 rather
                            ' than 120, so the check below fails and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Position reaches Length only when every byte matched, so the type is
                            ' returned and no duplicate schema is added.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block closes both streams on the early return and on any
                    ' exception.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no identical schema was found or the namespace was absent.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>
    Partial Public Class EXTRESREQUESTDataTable
        Inherits Global.System.Data.TypedTableBase(Of EXTRESREQUESTRow)

        ''' <summary>
        ''' Sets the table name, then builds the columns between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Sub New()
            MyBase.New()
            Me.TableName = "EXTRESREQUEST"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table that belongs to a DataSet; a table
        ''' with no DataSet throws here. Case sensitivity, locale and namespace are set only where
        ''' they differ from that DataSet's values, so otherwise they keep following the dataset.
        ''' Columns are neither created nor bound here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString names, not as CultureInfo objects.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the serialized columns; InitVars then binds the fields
            ' to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property PKEYColumn() As Global.System.Data.DataColumn
            Get
                ' Each column property returns its cached field, which is Nothing until the
                ' columns are built or InitVars has run.
                Return Me.columnPKEY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property STORAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTORAGE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property LANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAN
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property CONTAINERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTAINER
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property RESOURCENAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESOURCENAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property STARTPARAMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTARTPARAMBER
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property FILEEXISTSHANDLINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFILEEXISTSHANDLING
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property MAXCHUNKSIZEKBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAXCHUNKSIZEKB
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public ReadOnly Property SYNCHRONOUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYNCHRONOUS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                ' Same value as Rows.Count. Browsable(False) keeps it out of designer property
                ' grids.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Default ReadOnly Property Item(ByVal index As Integer) As EXTRESREQUESTRow
            Get
                ' Gives typed access by position, as table(i); an index outside 0 to Count - 1
                ' throws from Rows.
                Return CType(Me.Rows(index), EXTRESREQUESTRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overloads Sub AddEXTRESREQUESTRow(ByVal row As EXTRESREQUESTRow)
            ' As with the FILEREQUEST overload, the row must be detached and created by this
            ' table.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overloads Function AddEXTRESREQUESTRow(ByVal PKEY As String, ByVal STORAGE As String, ByVal LAN As String, ByVal CONTAINER As String, ByVal RESOURCENAME As String, ByVal STARTPARAMBER As String, ByVal FILEEXISTSHANDLING As Long, ByVal GUID As String, ByVal MAXCHUNKSIZEKB As Long, ByVal SYNCHRONOUS As Boolean) As EXTRESREQUESTRow
            Dim rowEXTRESREQUESTRow As EXTRESREQUESTRow = CType(Me.NewRow, EXTRESREQUESTRow)
            Dim columnValuesArray() As Object = New Object() {PKEY, STORAGE, LAN, CONTAINER, RESOURCENAME, STARTPARAMBER, FILEEXISTSHANDLING, GUID, MAXCHUNKSIZEKB, SYNCHRONOUS}
            rowEXTRESREQUESTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEXTRESREQUESTRow)
            Return rowEXTRESREQUESTRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' As in FILEREQUEST's Clone, the copy comes from CreateInstance, and InitVars rebinds
            ' the cached column fields to the clone's own columns.
            Dim cln As EXTRESREQUESTDataTable = CType(MyBase.Clone, EXTRESREQUESTDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Keeps copies made by the base class typed as EXTRESREQUESTDataTable.
            Return New EXTRESREQUESTDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>
        Friend Sub InitVars()
            ' Binds all ten column fields by name; the Clone override and the serialization
            ' constructor depend on this step.
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnSTORAGE = MyBase.Columns("STORAGE")
            Me.columnLAN = MyBase.Columns("LAN")
            Me.columnCONTAINER = MyBase.Columns("CONTAINER")
            Me.columnRESOURCENAME = MyBase.Columns("RESOURCENAME")
            Me.columnSTARTPARAMBER = MyBase.Columns("STARTPARAMBER")
            Me.columnFILEEXISTSHANDLING = MyBase.Columns("FILEEXISTSHANDLING")
            Me.columnGUID = MyBase.Columns("GUID")
            Me.columnMAXCHUNKSIZEKB = MyBase.Columns("MAXCHUNKSIZEKB")
            Me.columnSYNCHRONOUS = MyBase.Columns("SYNCHRONOUS")
        End Sub

    End Class

End Class
