Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FNCODataTable
        Inherits Global.System.Data.TypedTableBase(Of FNCORow)
        
        Private columnPKEY As Global.System.Data.DataColumn
        
        Private columnBEZEICHNUNG As Global.System.Data.DataColumn
        
        Private columnTOOLTIP As Global.System.Data.DataColumn
        
        Private columnDESCRIPTION As Global.System.Data.DataColumn
        
        Private columnCALLFUNCTION As Global.System.Data.DataColumn
        
        Private columnPARAMS As Global.System.Data.DataColumn
        
        Private columnICON As Global.System.Data.DataColumn
        
        Private columnSHORTCUT As Global.System.Data.DataColumn
        
        Private columnEAMODESENABLED As Global.System.Data.DataColumn
        
        Private columnEAMODESVISIBLE As Global.System.Data.DataColumn
        
        Private columnSUBITEMSIDBER As Global.System.Data.DataColumn
        
        Private columnRIBBONPARENTFUNC As Global.System.Data.DataColumn
        
        Private columnSMALLICON As Global.System.Data.DataColumn
        
        Private columnLARGEICON As Global.System.Data.DataColumn
        
        Private columnSHOWCAPTION As Global.System.Data.DataColumn
        
        Private columnISCONTAINER As Global.System.Data.DataColumn
        
        Private columnISMULTICONTAINER As Global.System.Data.DataColumn
        
        Private columnOPENCONTAINERFUNCTION As Global.System.Data.DataColumn
        
        Private columnBUTTONTYPE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPKEY = MyBase.Columns("PKEY")
            Me.columnBEZEICHNUNG = MyBase.Columns("BEZEICHNUNG")
            Me.columnTOOLTIP = MyBase.Columns("TOOLTIP")
            Me.columnDESCRIPTION = MyBase.Columns("DESCRIPTION")
            Me.columnCALLFUNCTION = MyBase.Columns("CALLFUNCTION")
            Me.columnPARAMS = MyBase.Columns("PARAMS")
            Me.columnICON = MyBase.Columns("ICON")
            Me.columnSHORTCUT = MyBase.Columns("SHORTCUT")
            Me.columnEAMODESENABLED = MyBase.Columns("EAMODESENABLED")
            Me.columnEAMODESVISIBLE = MyBase.Columns("EAMODESVISIBLE")
            Me.columnSUBITEMSIDBER = MyBase.Columns("SUBITEMSIDBER")
            Me.columnRIBBONPARENTFUNC = MyBase.Columns("RIBBONPARENTFUNC")
            Me.columnSMALLICON = MyBase.Columns("SMALLICON")
            Me.columnLARGEICON = MyBase.Columns("LARGEICON")
            Me.columnSHOWCAPTION = MyBase.Columns("SHOWCAPTION")
            Me.columnISCONTAINER = MyBase.Columns("ISCONTAINER")
            Me.columnISMULTICONTAINER = MyBase.Columns("ISMULTICONTAINER")
            Me.columnOPENCONTAINERFUNCTION = MyBase.Columns("OPENCONTAINERFUNCTION")
            Me.columnBUTTONTYPE = MyBase.Columns("BUTTONTYPE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPKEY = New Global.System.Data.DataColumn("PKEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPKEY)
            Me.columnBEZEICHNUNG = New Global.System.Data.DataColumn("BEZEICHNUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBEZEICHNUNG)
            Me.columnTOOLTIP = New Global.System.Data.DataColumn("TOOLTIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOOLTIP)
            Me.columnDESCRIPTION = New Global.System.Data.DataColumn("DESCRIPTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPTION)
            Me.columnCALLFUNCTION = New Global.System.Data.DataColumn("CALLFUNCTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALLFUNCTION)
            Me.columnPARAMS = New Global.System.Data.DataColumn("PARAMS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARAMS)
            Me.columnICON = New Global.System.Data.DataColumn("ICON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICON)
            Me.columnSHORTCUT = New Global.System.Data.DataColumn("SHORTCUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHORTCUT)
            Me.columnEAMODESENABLED = New Global.System.Data.DataColumn("EAMODESENABLED", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEAMODESENABLED)
            Me.columnEAMODESVISIBLE = New Global.System.Data.DataColumn("EAMODESVISIBLE", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEAMODESVISIBLE)
            Me.columnSUBITEMSIDBER = New Global.System.Data.DataColumn("SUBITEMSIDBER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSUBITEMSIDBER)
            Me.columnRIBBONPARENTFUNC = New Global.System.Data.DataColumn("RIBBONPARENTFUNC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIBBONPARENTFUNC)
            Me.columnSMALLICON = New Global.System.Data.DataColumn("SMALLICON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMALLICON)
            Me.columnLARGEICON = New Global.System.Data.DataColumn("LARGEICON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLARGEICON)
            Me.columnSHOWCAPTION = New Global.System.Data.DataColumn("SHOWCAPTION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHOWCAPTION)
            Me.columnISCONTAINER = New Global.System.Data.DataColumn("ISCONTAINER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISCONTAINER)
            Me.columnISMULTICONTAINER = New Global.System.Data.DataColumn("ISMULTICONTAINER", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISMULTICONTAINER)
            Me.columnOPENCONTAINERFUNCTION = New Global.System.Data.DataColumn("OPENCONTAINERFUNCTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPENCONTAINERFUNCTION)
            Me.columnBUTTONTYPE = New Global.System.Data.DataColumn("BUTTONTYPE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUTTONTYPE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("TableDefsKey1", New Global.System.Data.DataColumn() {Me.columnPKEY}, true))
            Me.columnPKEY.AllowDBNull = false
            Me.columnPKEY.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFNCORow() As FNCORow
            Return CType(Me.NewRow,FNCORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FNCORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FNCORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FNCORowChangedEvent) Is Nothing) Then
                RaiseEvent FNCORowChanged(Me, New FNCORowChangeEvent(CType(e.Row,FNCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FNCORowChangingEvent) Is Nothing) Then
                RaiseEvent FNCORowChanging(Me, New FNCORowChangeEvent(CType(e.Row,FNCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FNCORowDeletedEvent) Is Nothing) Then
                RaiseEvent FNCORowDeleted(Me, New FNCORowChangeEvent(CType(e.Row,FNCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FNCORowDeletingEvent) Is Nothing) Then
                RaiseEvent FNCORowDeleting(Me, New FNCORowChangeEvent(CType(e.Row,FNCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFNCORow(ByVal row As FNCORow)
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
            attribute2.FixedValue = "FNCODataTable"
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
    Partial Public Class FIELDINFOREQUESTDataTable
        Inherits Global.System.Data.TypedTableBase(Of FIELDINFOREQUESTRow)
        
        Private columnNODEVALUE As Global.System.Data.DataColumn
        
        Private columnVIEWHANDLE As Global.System.Data.DataColumn
        
        Private columnQMODE As Global.System.Data.DataColumn
        
        Private columnINFOCONDPARAM As Global.System.Data.DataColumn
        
        Private columnROWIDENTIFIER As Global.System.Data.DataColumn
        
        Private columnCOLUMNNAME As Global.System.Data.DataColumn
        
        Private columnINFOCONTEXT As Global.System.Data.DataColumn
        
        Private columnBASECONTEXT As Global.System.Data.DataColumn
        
        Private columnBASEFIRM As Global.System.Data.DataColumn
        
        Private columnBASEPKEY As Global.System.Data.DataColumn
        
        Private columnREADONLY As Global.System.Data.DataColumn
        
        Private columnOBJECTIDENTIFIER As Global.System.Data.DataColumn
        
        Private columnFIELDINFOTYPE As Global.System.Data.DataColumn
        
        Private columnTAG As Global.System.Data.DataColumn
        
        Private columnSELECTEDPKEYS As Global.System.Data.DataColumn
        
        Private columnMULTISELECT As Global.System.Data.DataColumn
        
        Private columnUNIQUE As Global.System.Data.DataColumn
        
        Private columnHIDDEN As Global.System.Data.DataColumn
        
        Private columnGETLISTDIRECTLY As Global.System.Data.DataColumn
        
        Private columnPKEYBEZFILTER As Global.System.Data.DataColumn
        
        Private columnOPENINNEWTAB As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FIELDINFOREQUEST"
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
        Public ReadOnly Property NODEVALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNODEVALUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VIEWHANDLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIEWHANDLE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QMODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQMODE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property INFOCONDPARAMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFOCONDPARAM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ROWIDENTIFIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROWIDENTIFIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property COLUMNNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLUMNNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property INFOCONTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFOCONTEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BASECONTEXTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASECONTEXT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BASEFIRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASEFIRM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BASEPKEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASEPKEY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property READONLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREADONLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OBJECTIDENTIFIERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBJECTIDENTIFIER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FIELDINFOTYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFIELDINFOTYPE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TAGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SELECTEDPKEYSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSELECTEDPKEYS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MULTISELECTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMULTISELECT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UNIQUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUNIQUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HIDDENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHIDDEN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GETLISTDIRECTLYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGETLISTDIRECTLY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PKEYBEZFILTERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPKEYBEZFILTER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OPENINNEWTABColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPENINNEWTAB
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FIELDINFOREQUESTRow
            Get
                Return CType(Me.Rows(index),FIELDINFOREQUESTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIELDINFOREQUESTRowChanging As FIELDINFOREQUESTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIELDINFOREQUESTRowChanged As FIELDINFOREQUESTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FIELDINFOREQUESTRowDeleting As FIELDINFOREQUESTRowChangeEventHandler
        
    End Class
    
End Class
