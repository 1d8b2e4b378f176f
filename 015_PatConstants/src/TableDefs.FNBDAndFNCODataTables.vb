' Defines two strongly typed DataTable classes nested in the TableDefs DataSet, one for FNBD rows
' and one for FNCO rows, each with a string PKEY column. Columns are built fresh by InitClass
' during construction, or, after deserialization and cloning, looked up by name in InitVars;
' either way they are cached in fields that the column accessors read. Row creation is routed
' through NewRowFromBuilder so the base class produces the typed row class, which the typed
' events, indexer and finder then cast to. The FNBD row-event overrides run the base handler first
' and then raise a typed event carrying the same row and action. GetTypedTableSchema serves XML
' serialization by returning a fixed wrapper type and adding the TableDefs schema to the caller's
' set unless its comparison finds an equal copy already there.
Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FNBDDataTable
        Inherits Global.System.Data.TypedTableBase(Of FNBDRow)
        
        ''' <summary>
        ''' The base DataTable calls this when it needs a new empty table of the same kind, as
        ''' DataTable.Clone does. Returning FNBDDataTable rather than a plain DataTable keeps such
        ''' copies typed, so casting them back to FNBDDataTable succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FNBDDataTable()
        End Function
        
        ''' <summary>
        ''' Re-points each cached column field at the column of the same name already in Columns,
        ''' for tables whose columns exist but whose fields are unset. Examples are the
        ''' deserialization constructor and Clone, as FNCODataTable shows. A name not present in
        ''' Columns yields Nothing from the indexer, and that field then stays Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnBEZEICHNUNG = MyBase.Columns("BEZEICHNUNG")
            Me.columnCOREFUNCBER = MyBase.Columns("COREFUNCBER")
            Me.columnBARDOCKSTYLE = MyBase.Columns("BARDOCKSTYLE")
            Me.columnFIXED = MyBase.Columns("FIXED")
            Me.columnUSEWHOLEROW = MyBase.Columns("USEWHOLEROW")
            Me.columnBARITEMPAINTSTYLEBER = MyBase.Columns("BARITEMPAINTSTYLEBER")
            Me.columnRIBBONDISPLAYTEXT = MyBase.Columns("RIBBONDISPLAYTEXT")
            Me.columnICON = MyBase.Columns("ICON")
            Me.columnRIBBONPAGECAPTION = MyBase.Columns("RIBBONPAGECAPTION")
        End Sub
        
        ''' <summary>
        ''' Creates the ten columns in a fixed order, and that order is the position order used by
        ''' ItemArray. All columns are String except BARDOCKSTYLE (Long) and FIXED and USEWHOLEROW
        ''' (Boolean). MappingType.Element makes each column serialize as a child element in XML.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPKEY = New Global.System.Data.DataColumn("PKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEY)
            Me.columnBEZEICHNUNG = New Global.System.Data.DataColumn("BEZEICHNUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBEZEICHNUNG)
            Me.columnCOREFUNCBER = New Global.System.Data.DataColumn("COREFUNCBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOREFUNCBER)
            Me.columnBARDOCKSTYLE = New Global.System.Data.DataColumn("BARDOCKSTYLE", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBARDOCKSTYLE)
            Me.columnFIXED = New Global.System.Data.DataColumn("FIXED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIXED)
            Me.columnUSEWHOLEROW = New Global.System.Data.DataColumn("USEWHOLEROW", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSEWHOLEROW)
            Me.columnBARITEMPAINTSTYLEBER = New Global.System.Data.DataColumn("BARITEMPAINTSTYLEBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBARITEMPAINTSTYLEBER)
            Me.columnRIBBONDISPLAYTEXT = New Global.System.Data.DataColumn("RIBBONDISPLAYTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIBBONDISPLAYTEXT)
            Me.columnICON = New Global.System.Data.DataColumn("ICON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICON)
            Me.columnRIBBONPAGECAPTION = New Global.System.Data.DataColumn("RIBBONPAGECAPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIBBONPAGECAPTION)
            ' The unique constraint named FNBD_PKEY is added with isPrimaryKey False, so it does
            ' not set the table's PrimaryKey. Together with the two settings below, PKEY must be
            ' present and distinct: adding a row with a null PKEY raises NoNullAllowedException,
            ' and a duplicate raises ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("FNBD_PKEY", New Global.System.Data.DataColumn() {Me.columnPKEY}, false))
            Me.columnPKEY.AllowDBNull = false
            Me.columnPKEY.Unique = true
        End Sub
        
        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast to FNBDRow holds. The returned row is
        ''' detached; it joins the table only when added, and its non-key columns stay DBNull until
        ''' assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFNBDRow() As FNBDRow
            Return CType(Me.NewRow,FNBDRow)
        End Function
        
        ''' <summary>
        ''' The base class calls this for every row it creates, whether by NewRow, loading or
        ''' merging. Returning FNBDRow here is what lets NewFNBDRow and the OnRow overrides cast
        ''' e.Row and NewRow without failing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FNBDRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports to the base class which DataRow subclass this table holds, and it must agree
        ''' with the type built in NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FNBDRow)
        End Function
        
        ''' <summary>
        ''' The base call comes first, so handlers of the untyped RowChanged event run before those
        ''' of FNBDRowChanged. The typed event then receives the same row, cast to FNBDRow, and the
        ''' same DataRowAction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FNBDRowChanged(Me, New FNBDRowChangeEvent(CType(e.Row,FNBDRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before the proposed change is applied. An exception thrown by a handler, typed or
        ''' untyped, propagates to the code making the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FNBDRowChanging(Me, New FNBDRowChangeEvent(CType(e.Row,FNBDRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' By the time this runs the row is in the Deleted state, so handlers reading its current
        ''' values get DeletedRowInaccessibleException; only original values remain readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FNBDRowDeleted(Me, New FNBDRowChangeEvent(CType(e.Row,FNBDRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Fires before the row is marked Deleted, so handlers can still read its current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FNBDRowDeleting(Me, New FNBDRowChangeEvent(CType(e.Row,FNBDRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove detaches the row immediately instead of leaving it marked Deleted.
        ''' Afterwards no pending deletion is recorded in the table for later change tracking.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFNBDRow(ByVal row As FNBDRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Schema provider for XML serialization. It builds a complex type that holds a sequence of
        ''' two lax wildcards and two fixed attributes. As a side effect it ensures the TableDefs
        ''' schema is present in xs, and it returns the same wrapper type whether or not that schema
        ''' was added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' This fresh TableDefs instance supplies both the namespace written into the fixed
            ' attribute and the schema that is compared against and possibly added to xs.
            Dim ds As TableDefs = New TableDefs()
            ' The first wildcard allows zero or more elements from the XML Schema namespace,
            ' covering an inline schema, and Lax validates them only where a matching schema is
            ' known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard covers the diffgram body; MinOccurs is 1 and MaxOccurs keeps its
            ' default of 1, so exactly one such element is expected.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The two fixed attributes record the DataSet namespace and the table type name, which
            ' lets a consumer of the schema map the wrapper back to FNBDDataTable.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FNBDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A comparison is needed only when xs already holds schemas for the same target
            ' namespace; otherwise control falls straight through to xs.Add.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The DataSet schema is serialized once into s1. Each candidate is then
                    ' serialized into s2 and compared with it byte for byte.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write keeps the bytes of a longer previous
                        ' candidate from trailing after a shorter one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal lengths are a cheap precondition for the byte loop. For example,
                        ' with two 5-byte streams that differ at the third byte, the loop reads
                        ' bytes 0 and 1 as equal, stops after byte 2, and leaves s1.Position at 3,
                        ' not 5, so the next candidate is tried.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' When the loop has consumed all of s1, Position equals Length and the
                            ' existing schema is treated as the same one.
                            If (s1.Position = s1.Length) Then
                                ' Returning here skips xs.Add, so the same schema is not added to
                                ' the set a second time. The Finally block still closes both
                                ' streams.
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Finally runs on every exit from the Try, including the early Return above
                    ' and any exception from Write, so both memory streams are closed in each
                    ' case.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for this namespace or when no candidate compared
            ' equal, so the DataSet schema is added before the wrapper type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FNCODataTable
        Inherits Global.System.Data.TypedTableBase(Of FNCORow)
        
        ''' <summary>
        ''' Sets TableName to "FNCO", then wraps InitClass in BeginInit and EndInit so that column
        ''' and constraint setup is applied as one initialization step.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FNCO"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings, but not columns or rows, from an existing untyped table.
        ''' CaseSensitive, Locale and Namespace are copied only where they differ from the owning
        ''' DataSet's; otherwise they are left to follow the DataSet. Prefix and MinimumCapacity are
        ''' always copied. table.DataSet is read unconditionally, so the source table must belong to
        ''' a DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two CultureInfo objects for the same
            ' culture name count as equal and nothing is copied.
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
        ''' The base constructor restores the columns and rows from the serialized data. InitVars
        ''' then binds the cached fields to those columns by name, and InitClass is not called,
        ''' because it would create the columns a second time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column accessors from here through BUTTONTYPEColumn return the cached fields, which
        ''' avoids a name lookup on each use. Each reads Nothing until InitClass or InitVars has
        ''' assigned its field.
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
        Public ReadOnly Property TOOLTIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOOLTIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DESCRIPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CALLFUNCTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALLFUNCTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PARAMSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPARAMS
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
        Public ReadOnly Property SHORTCUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHORTCUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EAMODESENABLEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAMODESENABLED
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EAMODESVISIBLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAMODESVISIBLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SUBITEMSIDBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUBITEMSIDBER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RIBBONPARENTFUNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIBBONPARENTFUNC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SMALLICONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSMALLICON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LARGEICONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLARGEICON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SHOWCAPTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHOWCAPTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ISCONTAINERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISCONTAINER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ISMULTICONTAINERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISMULTICONTAINER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OPENCONTAINERFUNCTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPENCONTAINERFUNCTION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BUTTONTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUTTONTYPE
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(False) hides this from designer property grids. The value equals Rows.Count,
        ''' which still includes rows marked Deleted until their changes are accepted.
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
        ''' Indexes Rows by 0-based position in collection order. An index outside 0 to Count − 1
        ''' raises IndexOutOfRangeException from the row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As FNCORow
            Get
                Return CType(Me.Rows(index),FNCORow)
            End Get
        End Property
        
        ''' <summary>
        ''' Four typed row events are declared with FNCORowChangeEventHandler, one for each
        ''' row-change stage named in the event names.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNCORowChanging As FNCORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNCORowChanged As FNCORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNCORowDeleting As FNCORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FNCORowDeleted As FNCORowChangeEventHandler
        
        ''' <summary>
        ''' The row must be detached and created by this table. A row that already belongs to
        ''' another table makes Rows.Add throw ArgumentException, and a key conflict is reported
        ''' when the row is added.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFNCORow(ByVal row As FNCORow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds a row from individual values. The array order must match the table's column
        ''' order: PKEY is at index 0, EAMODESENABLED at 8, SMALLICON at 12 and BUTTONTYPE (Short)
        ''' at 18. The Long, Boolean and Short parameters are value types, so this overload always
        ''' stores a concrete value in those columns and never DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddFNCORow(ByVal PKEY As String, ByVal BEZEICHNUNG As String, ByVal TOOLTIP As String, ByVal DESCRIPTION As String, ByVal CALLFUNCTION As String, ByVal PARAMS As String, ByVal ICON As String, ByVal SHORTCUT As String, ByVal EAMODESENABLED As Long, ByVal EAMODESVISIBLE As Long, ByVal SUBITEMSIDBER As String, ByVal RIBBONPARENTFUNC As String, ByVal SMALLICON As Boolean, ByVal LARGEICON As Boolean, ByVal SHOWCAPTION As Boolean, ByVal ISCONTAINER As Boolean, ByVal ISMULTICONTAINER As Boolean, ByVal OPENCONTAINERFUNCTION As String, ByVal BUTTONTYPE As Short) As FNCORow
            Dim rowFNCORow As FNCORow = CType(Me.NewRow,FNCORow)
            Dim columnValuesArray() As Object = New Object() {PKEY, BEZEICHNUNG, TOOLTIP, DESCRIPTION, CALLFUNCTION, PARAMS, ICON, SHORTCUT, EAMODESENABLED, EAMODESVISIBLE, SUBITEMSIDBER, RIBBONPARENTFUNC, SMALLICON, LARGEICON, SHOWCAPTION, ISCONTAINER, ISMULTICONTAINER, OPENCONTAINERFUNCTION, BUTTONTYPE}
            ' All values are set on the detached row before Rows.Add, so constraints are checked
            ' once, when the complete row joins the table.
            rowFNCORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFNCORow)
            Return rowFNCORow
        End Function
        
        ''' <summary>
        ''' Rows.Find requires the table's PrimaryKey to be set and throws
        ''' MissingPrimaryKeyException otherwise. It returns Nothing when no row matches, and the
        ''' CType passes that Nothing through. String matching follows the table's CaseSensitive
        ''' setting: with it False, "abc" finds a row whose key is "ABC".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByPKEY(ByVal PKEY As String) As FNCORow
            Return CType(Me.Rows.Find(New Object() {PKEY}),FNCORow)
        End Function
        
        ''' <summary>
        ''' The base Clone copies structure and constraints but no rows, and it gets its new
        ''' instance from CreateInstance, which is why the cast to FNCODataTable succeeds. InitVars
        ''' then points the copy's cached column fields at the columns the copy actually holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FNCODataTable = CType(MyBase.Clone,FNCODataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Supplies the typed empty instance that the base Clone fills, which keeps the cast in
        ''' Clone valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FNCODataTable()
        End Function
        
    End Class
    
End Class
