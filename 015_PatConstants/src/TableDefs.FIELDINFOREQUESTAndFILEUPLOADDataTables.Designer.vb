Option Strict Off
Option Explicit On

Imports PatConstants
Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FIELDINFOREQUESTDataTable
        Inherits Global.System.Data.TypedTableBase(Of FIELDINFOREQUESTRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIELDINFOREQUESTRowDeleted As FIELDINFOREQUESTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFIELDINFOREQUESTRow(ByVal row As FIELDINFOREQUESTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddFIELDINFOREQUESTRow( _
                    ByVal NODEVALUE As String,  _
                    ByVal VIEWHANDLE As Long,  _
                    ByVal QMODE As String,  _
                    ByVal INFOCONDPARAM As String,  _
                    ByVal ROWIDENTIFIER As String,  _
                    ByVal COLUMNNAME As String,  _
                    ByVal INFOCONTEXT As String,  _
                    ByVal BASECONTEXT As String,  _
                    ByVal BASEFIRM As String,  _
                    ByVal BASEPKEY As String,  _
                    ByVal _READONLY As Boolean,  _
                    ByVal OBJECTIDENTIFIER As String,  _
                    ByVal FIELDINFOTYPE As Integer,  _
                    ByVal TAG As String,  _
                    ByVal SELECTEDPKEYS As String,  _
                    ByVal MULTISELECT As Boolean,  _
                    ByVal UNIQUE As Boolean,  _
                    ByVal HIDDEN As Boolean,  _
                    ByVal GETLISTDIRECTLY As Boolean,  _
                    ByVal PKEYBEZFILTER As String,  _
                    ByVal OPENINNEWTAB As Short) As FIELDINFOREQUESTRow
            Dim rowFIELDINFOREQUESTRow As FIELDINFOREQUESTRow = CType(Me.NewRow,FIELDINFOREQUESTRow)
            Dim columnValuesArray() As Object = New Object() {NODEVALUE, VIEWHANDLE, QMODE, INFOCONDPARAM, ROWIDENTIFIER, COLUMNNAME, INFOCONTEXT, BASECONTEXT, BASEFIRM, BASEPKEY, _READONLY, OBJECTIDENTIFIER, FIELDINFOTYPE, TAG, SELECTEDPKEYS, MULTISELECT, UNIQUE, HIDDEN, GETLISTDIRECTLY, PKEYBEZFILTER, OPENINNEWTAB}
            rowFIELDINFOREQUESTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFIELDINFOREQUESTRow)
            Return rowFIELDINFOREQUESTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FIELDINFOREQUESTDataTable = CType(MyBase.Clone,FIELDINFOREQUESTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FIELDINFOREQUESTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNODEVALUE = MyBase.Columns("NODEVALUE")
            Me.columnVIEWHANDLE = MyBase.Columns("VIEWHANDLE")
            Me.columnQMODE = MyBase.Columns("QMODE")
            Me.columnINFOCONDPARAM = MyBase.Columns("INFOCONDPARAM")
            Me.columnROWIDENTIFIER = MyBase.Columns("ROWIDENTIFIER")
            Me.columnCOLUMNNAME = MyBase.Columns("COLUMNNAME")
            Me.columnINFOCONTEXT = MyBase.Columns("INFOCONTEXT")
            Me.columnBASECONTEXT = MyBase.Columns("BASECONTEXT")
            Me.columnBASEFIRM = MyBase.Columns("BASEFIRM")
            Me.columnBASEPKEY = MyBase.Columns("BASEPKEY")
            Me.columnREADONLY = MyBase.Columns("READONLY")
            Me.columnOBJECTIDENTIFIER = MyBase.Columns("OBJECTIDENTIFIER")
            Me.columnFIELDINFOTYPE = MyBase.Columns("FIELDINFOTYPE")
            Me.columnTAG = MyBase.Columns("TAG")
            Me.columnSELECTEDPKEYS = MyBase.Columns("SELECTEDPKEYS")
            Me.columnMULTISELECT = MyBase.Columns("MULTISELECT")
            Me.columnUNIQUE = MyBase.Columns("UNIQUE")
            Me.columnHIDDEN = MyBase.Columns("HIDDEN")
            Me.columnGETLISTDIRECTLY = MyBase.Columns("GETLISTDIRECTLY")
            Me.columnPKEYBEZFILTER = MyBase.Columns("PKEYBEZFILTER")
            Me.columnOPENINNEWTAB = MyBase.Columns("OPENINNEWTAB")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNODEVALUE = New Global.System.Data.DataColumn("NODEVALUE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNODEVALUE)
            Me.columnVIEWHANDLE = New Global.System.Data.DataColumn("VIEWHANDLE", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIEWHANDLE)
            Me.columnQMODE = New Global.System.Data.DataColumn("QMODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQMODE)
            Me.columnINFOCONDPARAM = New Global.System.Data.DataColumn("INFOCONDPARAM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFOCONDPARAM)
            Me.columnROWIDENTIFIER = New Global.System.Data.DataColumn("ROWIDENTIFIER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROWIDENTIFIER)
            Me.columnCOLUMNNAME = New Global.System.Data.DataColumn("COLUMNNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOLUMNNAME)
            Me.columnINFOCONTEXT = New Global.System.Data.DataColumn("INFOCONTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINFOCONTEXT)
            Me.columnBASECONTEXT = New Global.System.Data.DataColumn("BASECONTEXT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASECONTEXT)
            Me.columnBASEFIRM = New Global.System.Data.DataColumn("BASEFIRM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASEFIRM)
            Me.columnBASEPKEY = New Global.System.Data.DataColumn("BASEPKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBASEPKEY)
            Me.columnREADONLY = New Global.System.Data.DataColumn("READONLY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.columnREADONLY.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "READONLYColumn")
            Me.columnREADONLY.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnREADONLY")
            Me.columnREADONLY.ExtendedProperties.Add("Generator_UserColumnName", "READONLY")
            MyBase.Columns.Add(Me.columnREADONLY)
            Me.columnOBJECTIDENTIFIER = New Global.System.Data.DataColumn("OBJECTIDENTIFIER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBJECTIDENTIFIER)
            Me.columnFIELDINFOTYPE = New Global.System.Data.DataColumn("FIELDINFOTYPE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIELDINFOTYPE)
            Me.columnTAG = New Global.System.Data.DataColumn("TAG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTAG)
            Me.columnSELECTEDPKEYS = New Global.System.Data.DataColumn("SELECTEDPKEYS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSELECTEDPKEYS)
            Me.columnMULTISELECT = New Global.System.Data.DataColumn("MULTISELECT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMULTISELECT)
            Me.columnUNIQUE = New Global.System.Data.DataColumn("UNIQUE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUNIQUE)
            Me.columnHIDDEN = New Global.System.Data.DataColumn("HIDDEN", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHIDDEN)
            Me.columnGETLISTDIRECTLY = New Global.System.Data.DataColumn("GETLISTDIRECTLY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGETLISTDIRECTLY)
            Me.columnPKEYBEZFILTER = New Global.System.Data.DataColumn("PKEYBEZFILTER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEYBEZFILTER)
            Me.columnOPENINNEWTAB = New Global.System.Data.DataColumn("OPENINNEWTAB", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPENINNEWTAB)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFIELDINFOREQUESTRow() As FIELDINFOREQUESTRow
            Return CType(Me.NewRow,FIELDINFOREQUESTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FIELDINFOREQUESTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FIELDINFOREQUESTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FIELDINFOREQUESTRowChanged(Me, New FIELDINFOREQUESTRowChangeEvent(CType(e.Row,FIELDINFOREQUESTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FIELDINFOREQUESTRowChanging(Me, New FIELDINFOREQUESTRowChangeEvent(CType(e.Row,FIELDINFOREQUESTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FIELDINFOREQUESTRowDeleted(Me, New FIELDINFOREQUESTRowChangeEvent(CType(e.Row,FIELDINFOREQUESTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FIELDINFOREQUESTRowDeleting(Me, New FIELDINFOREQUESTRowChangeEvent(CType(e.Row,FIELDINFOREQUESTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFIELDINFOREQUESTRow(ByVal row As FIELDINFOREQUESTRow)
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
            attribute2.FixedValue = "FIELDINFOREQUESTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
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
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FILEUPLOADDataTable
        Inherits Global.System.Data.TypedTableBase(Of FILEUPLOADRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FILEUPLOAD"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GUIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CHUNKNRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHUNKNR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FILENAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFILENAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OFFSETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFSET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CHUNKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHUNK
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HASHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHASH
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FILEUPLOADRow
            Get
                Return CType(Me.Rows(index),FILEUPLOADRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEUPLOADRowChanging As FILEUPLOADRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEUPLOADRowChanged As FILEUPLOADRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEUPLOADRowDeleting As FILEUPLOADRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FILEUPLOADRowDeleted As FILEUPLOADRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFILEUPLOADRow(ByVal row As FILEUPLOADRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
