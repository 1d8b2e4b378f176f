'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("TableDefs"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    Private tableQUERYPNL As QUERYPNLDataTable
    
    Private tableTABMESSAGES As TABMESSAGESDataTable
    
    Private tableAPPENDIX As APPENDIXDataTable
    
    Private tableDLLS As DLLSDataTable
    
    Private tableTARGETINFO As TARGETINFODataTable
    
    Private tableFILEREQUEST As FILEREQUESTDataTable
    
    Private tableEXTRESREQUEST As EXTRESREQUESTDataTable
    
    Private tableFILTER As FILTERDataTable
    
    Private tableDOCINFO As DOCINFODataTable
    
    Private tableQUERY As QUERYDataTable
    
    Private tableCLIENTINFO As CLIENTINFODataTable
    
    Private tableLISTINFO As LISTINFODataTable
    
    Private tableFUNC As FUNCDataTable
    
    Private tableFNBD As FNBDDataTable
    
    Private tableFNCO As FNCODataTable
    
    Private tableFIELDINFOREQUEST As FIELDINFOREQUESTDataTable
    
    Private tableFILEUPLOAD As FILEUPLOADDataTable
    
    Private tableCOPYINTOFIRM As COPYINTOFIRMDataTable
    
    Private tableUSERFILT As USERFILTDataTable
    
    Private tableMODDLGFUNC As MODDLGFUNCDataTable
    
    Private tableMODDLG As MODDLGDataTable
    
    Private tableINDEXRECHERCHE As INDEXRECHERCHEDataTable
    
    Private tableVALUES As VALUESDataTable
    
    Private tableDOCUMENTS As DOCUMENTSDataTable
    
    Private tableTARGETS As TARGETSDataTable
    
    Private tableFEEDBACKST01 As FEEDBACKST01DataTable
    
    Private tableAUTHENTICATIONS As AUTHENTICATIONSDataTable
    
    Private tableKOMUSTRAND As KOMUSTRANDDataTable
    
    Private tableKOMUSTRANDST01 As KOMUSTRANDST01DataTable
    
    Private tableKOMUSTRANDST02 As KOMUSTRANDST02DataTable
    
    Private tableCHANGEPASSWORD As CHANGEPASSWORDDataTable
    
    Private tableAPPENDIXCONTENT As APPENDIXCONTENTDataTable
    
    Private tableBASE As BASEDataTable
    
    Private tableUSERINFO As USERINFODataTable
    
    Private tableCURRENTUSER As CURRENTUSERDataTable
    
    Private tableEXPLSTRENGTHWEIGHT As EXPLSTRENGTHWEIGHTDataTable
    
    Private tableCNSTINFO As CNSTINFODataTable
    
    Private tablePTMGPRRTCHART As PTMGPRRTCHARTDataTable
    
    Private tableFIRMS As FIRMSDataTable
    
    Private tableDMKBRESULT As DMKBRESULTDataTable
    
    Private tableAUTOMAILS As AUTOMAILSDataTable
    
    Private tableWORKSTATUS As WORKSTATUSDataTable
    
    Private tableKNOWLEDGEBASERESULT As KNOWLEDGEBASERESULTDataTable
    
    Private tableLFLDPARAMETER As LFLDPARAMETERDataTable
    
    Private tableLISTCOLORDEF As LISTCOLORDEFDataTable
    
    Private tableLFLDEXPRESSION As LFLDEXPRESSIONDataTable
    
    Private tableLFLDEXPRESSIONST01 As LFLDEXPRESSIONST01DataTable
    
    Private tableTNOT As TNOTDataTable
    
    Private tableNOTATIONERROR As NOTATIONERRORDataTable
    
    Private tableNOTATIONWARNING As NOTATIONWARNINGDataTable
    
    Private tableNOTATIONINFO As NOTATIONINFODataTable
    
    Private tableNOTATIONINFOST01 As NOTATIONINFOST01DataTable
    
    Private tableNOTATIONINFOST02 As NOTATIONINFOST02DataTable
    
    Private tableMANSURROGATES As MANSURROGATESDataTable
    
    Private tableSNOT As SNOTDataTable
    
    Private tableSNOTST01 As SNOTST01DataTable
    
    Private tableSHIFTNOTATIONERROR As SHIFTNOTATIONERRORDataTable
    
    Private tableCLIENTMESSAGEREQUEST As CLIENTMESSAGEREQUESTDataTable
    
    Private tableCONTENTSTREAMINFO As CONTENTSTREAMINFODataTable
    
    Private tableDUMMY As DUMMYDataTable
    
    Private tableDOCUMENTCONTENTS As DOCUMENTCONTENTSDataTable
    
    Private tableDOVE_REF As DOVE_REFDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("QUERYPNL")) Is Nothing) Then
                MyBase.Tables.Add(New QUERYPNLDataTable(ds.Tables("QUERYPNL")))
            End If
            If (Not (ds.Tables("TABMESSAGES")) Is Nothing) Then
                MyBase.Tables.Add(New TABMESSAGESDataTable(ds.Tables("TABMESSAGES")))
            End If
            If (Not (ds.Tables("APPENDIX")) Is Nothing) Then
                MyBase.Tables.Add(New APPENDIXDataTable(ds.Tables("APPENDIX")))
            End If
            If (Not (ds.Tables("DLLS")) Is Nothing) Then
                MyBase.Tables.Add(New DLLSDataTable(ds.Tables("DLLS")))
            End If
            If (Not (ds.Tables("TARGETINFO")) Is Nothing) Then
                MyBase.Tables.Add(New TARGETINFODataTable(ds.Tables("TARGETINFO")))
            End If
            If (Not (ds.Tables("FILEREQUEST")) Is Nothing) Then
                MyBase.Tables.Add(New FILEREQUESTDataTable(ds.Tables("FILEREQUEST")))
            End If
            If (Not (ds.Tables("EXTRESREQUEST")) Is Nothing) Then
                MyBase.Tables.Add(New EXTRESREQUESTDataTable(ds.Tables("EXTRESREQUEST")))
            End If
            If (Not (ds.Tables("FILTER")) Is Nothing) Then
                MyBase.Tables.Add(New FILTERDataTable(ds.Tables("FILTER")))
            End If
            If (Not (ds.Tables("DOCINFO")) Is Nothing) Then
                MyBase.Tables.Add(New DOCINFODataTable(ds.Tables("DOCINFO")))
            End If
            If (Not (ds.Tables("QUERY")) Is Nothing) Then
                MyBase.Tables.Add(New QUERYDataTable(ds.Tables("QUERY")))
            End If
            If (Not (ds.Tables("CLIENTINFO")) Is Nothing) Then
                MyBase.Tables.Add(New CLIENTINFODataTable(ds.Tables("CLIENTINFO")))
            End If
            If (Not (ds.Tables("LISTINFO")) Is Nothing) Then
                MyBase.Tables.Add(New LISTINFODataTable(ds.Tables("LISTINFO")))
            End If
            If (Not (ds.Tables("FUNC")) Is Nothing) Then
                MyBase.Tables.Add(New FUNCDataTable(ds.Tables("FUNC")))
            End If
            If (Not (ds.Tables("FNBD")) Is Nothing) Then
                MyBase.Tables.Add(New FNBDDataTable(ds.Tables("FNBD")))
            End If
            If (Not (ds.Tables("FNCO")) Is Nothing) Then
                MyBase.Tables.Add(New FNCODataTable(ds.Tables("FNCO")))
            End If
            If (Not (ds.Tables("FIELDINFOREQUEST")) Is Nothing) Then
                MyBase.Tables.Add(New FIELDINFOREQUESTDataTable(ds.Tables("FIELDINFOREQUEST")))
            End If
            If (Not (ds.Tables("FILEUPLOAD")) Is Nothing) Then
                MyBase.Tables.Add(New FILEUPLOADDataTable(ds.Tables("FILEUPLOAD")))
            End If
            If (Not (ds.Tables("COPYINTOFIRM")) Is Nothing) Then
                MyBase.Tables.Add(New COPYINTOFIRMDataTable(ds.Tables("COPYINTOFIRM")))
            End If
            If (Not (ds.Tables("USERFILT")) Is Nothing) Then
                MyBase.Tables.Add(New USERFILTDataTable(ds.Tables("USERFILT")))
            End If
            If (Not (ds.Tables("MODDLGFUNC")) Is Nothing) Then
                MyBase.Tables.Add(New MODDLGFUNCDataTable(ds.Tables("MODDLGFUNC")))
            End If
            If (Not (ds.Tables("MODDLG")) Is Nothing) Then
                MyBase.Tables.Add(New MODDLGDataTable(ds.Tables("MODDLG")))
            End If
            If (Not (ds.Tables("INDEXRECHERCHE")) Is Nothing) Then
                MyBase.Tables.Add(New INDEXRECHERCHEDataTable(ds.Tables("INDEXRECHERCHE")))
            End If
            If (Not (ds.Tables("VALUES")) Is Nothing) Then
                MyBase.Tables.Add(New VALUESDataTable(ds.Tables("VALUES")))
            End If
            If (Not (ds.Tables("DOCUMENTS")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTSDataTable(ds.Tables("DOCUMENTS")))
            End If
            If (Not (ds.Tables("TARGETS")) Is Nothing) Then
                MyBase.Tables.Add(New TARGETSDataTable(ds.Tables("TARGETS")))
            End If
            If (Not (ds.Tables("FEEDBACKST01")) Is Nothing) Then
                MyBase.Tables.Add(New FEEDBACKST01DataTable(ds.Tables("FEEDBACKST01")))
            End If
            If (Not (ds.Tables("AUTHENTICATIONS")) Is Nothing) Then
                MyBase.Tables.Add(New AUTHENTICATIONSDataTable(ds.Tables("AUTHENTICATIONS")))
            End If
            If (Not (ds.Tables("KOMUSTRAND")) Is Nothing) Then
                MyBase.Tables.Add(New KOMUSTRANDDataTable(ds.Tables("KOMUSTRAND")))
            End If
            If (Not (ds.Tables("KOMUSTRANDST01")) Is Nothing) Then
                MyBase.Tables.Add(New KOMUSTRANDST01DataTable(ds.Tables("KOMUSTRANDST01")))
            End If
            If (Not (ds.Tables("KOMUSTRANDST02")) Is Nothing) Then
                MyBase.Tables.Add(New KOMUSTRANDST02DataTable(ds.Tables("KOMUSTRANDST02")))
            End If
            If (Not (ds.Tables("CHANGEPASSWORD")) Is Nothing) Then
                MyBase.Tables.Add(New CHANGEPASSWORDDataTable(ds.Tables("CHANGEPASSWORD")))
            End If
            If (Not (ds.Tables("APPENDIXCONTENT")) Is Nothing) Then
                MyBase.Tables.Add(New APPENDIXCONTENTDataTable(ds.Tables("APPENDIXCONTENT")))
            End If
            If (Not (ds.Tables("BASE")) Is Nothing) Then
                MyBase.Tables.Add(New BASEDataTable(ds.Tables("BASE")))
            End If
            If (Not (ds.Tables("USERINFO")) Is Nothing) Then
                MyBase.Tables.Add(New USERINFODataTable(ds.Tables("USERINFO")))
            End If
            If (Not (ds.Tables("CURRENTUSER")) Is Nothing) Then
                MyBase.Tables.Add(New CURRENTUSERDataTable(ds.Tables("CURRENTUSER")))
            End If
            If (Not (ds.Tables("EXPLSTRENGTHWEIGHT")) Is Nothing) Then
                MyBase.Tables.Add(New EXPLSTRENGTHWEIGHTDataTable(ds.Tables("EXPLSTRENGTHWEIGHT")))
            End If
            If (Not (ds.Tables("CNSTINFO")) Is Nothing) Then
                MyBase.Tables.Add(New CNSTINFODataTable(ds.Tables("CNSTINFO")))
            End If
            If (Not (ds.Tables("PTMGPRRTCHART")) Is Nothing) Then
                MyBase.Tables.Add(New PTMGPRRTCHARTDataTable(ds.Tables("PTMGPRRTCHART")))
            End If
            If (Not (ds.Tables("FIRMS")) Is Nothing) Then
                MyBase.Tables.Add(New FIRMSDataTable(ds.Tables("FIRMS")))
            End If
            If (Not (ds.Tables("DMKBRESULT")) Is Nothing) Then
                MyBase.Tables.Add(New DMKBRESULTDataTable(ds.Tables("DMKBRESULT")))
            End If
            If (Not (ds.Tables("AUTOMAILS")) Is Nothing) Then
                MyBase.Tables.Add(New AUTOMAILSDataTable(ds.Tables("AUTOMAILS")))
            End If
            If (Not (ds.Tables("WORKSTATUS")) Is Nothing) Then
                MyBase.Tables.Add(New WORKSTATUSDataTable(ds.Tables("WORKSTATUS")))
            End If
            If (Not (ds.Tables("KNOWLEDGEBASERESULT")) Is Nothing) Then
                MyBase.Tables.Add(New KNOWLEDGEBASERESULTDataTable(ds.Tables("KNOWLEDGEBASERESULT")))
            End If
            If (Not (ds.Tables("LFLDPARAMETER")) Is Nothing) Then
                MyBase.Tables.Add(New LFLDPARAMETERDataTable(ds.Tables("LFLDPARAMETER")))
            End If
            If (Not (ds.Tables("LISTCOLORDEF")) Is Nothing) Then
                MyBase.Tables.Add(New LISTCOLORDEFDataTable(ds.Tables("LISTCOLORDEF")))
            End If
            If (Not (ds.Tables("LFLDEXPRESSION")) Is Nothing) Then
                MyBase.Tables.Add(New LFLDEXPRESSIONDataTable(ds.Tables("LFLDEXPRESSION")))
            End If
            If (Not (ds.Tables("LFLDEXPRESSIONST01")) Is Nothing) Then
                MyBase.Tables.Add(New LFLDEXPRESSIONST01DataTable(ds.Tables("LFLDEXPRESSIONST01")))
            End If
            If (Not (ds.Tables("TNOT")) Is Nothing) Then
                MyBase.Tables.Add(New TNOTDataTable(ds.Tables("TNOT")))
            End If
            If (Not (ds.Tables("NOTATIONERROR")) Is Nothing) Then
                MyBase.Tables.Add(New NOTATIONERRORDataTable(ds.Tables("NOTATIONERROR")))
            End If
            If (Not (ds.Tables("NOTATIONWARNING")) Is Nothing) Then
                MyBase.Tables.Add(New NOTATIONWARNINGDataTable(ds.Tables("NOTATIONWARNING")))
            End If
            If (Not (ds.Tables("NOTATIONINFO")) Is Nothing) Then
                MyBase.Tables.Add(New NOTATIONINFODataTable(ds.Tables("NOTATIONINFO")))
            End If
            If (Not (ds.Tables("NOTATIONINFOST01")) Is Nothing) Then
                MyBase.Tables.Add(New NOTATIONINFOST01DataTable(ds.Tables("NOTATIONINFOST01")))
            End If
            If (Not (ds.Tables("NOTATIONINFOST02")) Is Nothing) Then
                MyBase.Tables.Add(New NOTATIONINFOST02DataTable(ds.Tables("NOTATIONINFOST02")))
            End If
            If (Not (ds.Tables("MANSURROGATES")) Is Nothing) Then
                MyBase.Tables.Add(New MANSURROGATESDataTable(ds.Tables("MANSURROGATES")))
            End If
            If (Not (ds.Tables("SNOT")) Is Nothing) Then
                MyBase.Tables.Add(New SNOTDataTable(ds.Tables("SNOT")))
            End If
            If (Not (ds.Tables("SNOTST01")) Is Nothing) Then
                MyBase.Tables.Add(New SNOTST01DataTable(ds.Tables("SNOTST01")))
            End If
            If (Not (ds.Tables("SHIFTNOTATIONERROR")) Is Nothing) Then
                MyBase.Tables.Add(New SHIFTNOTATIONERRORDataTable(ds.Tables("SHIFTNOTATIONERROR")))
            End If
            If (Not (ds.Tables("CLIENTMESSAGEREQUEST")) Is Nothing) Then
                MyBase.Tables.Add(New CLIENTMESSAGEREQUESTDataTable(ds.Tables("CLIENTMESSAGEREQUEST")))
            End If
            If (Not (ds.Tables("CONTENTSTREAMINFO")) Is Nothing) Then
                MyBase.Tables.Add(New CONTENTSTREAMINFODataTable(ds.Tables("CONTENTSTREAMINFO")))
            End If
            If (Not (ds.Tables("DUMMY")) Is Nothing) Then
                MyBase.Tables.Add(New DUMMYDataTable(ds.Tables("DUMMY")))
            End If
            If (Not (ds.Tables("DOCUMENTCONTENTS")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTCONTENTSDataTable(ds.Tables("DOCUMENTCONTENTS")))
            End If
            If (Not (ds.Tables("DOVE_REF")) Is Nothing) Then
                MyBase.Tables.Add(New DOVE_REFDataTable(ds.Tables("DOVE_REF")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QUERYPNL() As QUERYPNLDataTable
        Get
            Return Me.tableQUERYPNL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TABMESSAGES() As TABMESSAGESDataTable
        Get
            Return Me.tableTABMESSAGES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property APPENDIX() As APPENDIXDataTable
        Get
            Return Me.tableAPPENDIX
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DLLS() As DLLSDataTable
        Get
            Return Me.tableDLLS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TARGETINFO() As TARGETINFODataTable
        Get
            Return Me.tableTARGETINFO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FILEREQUEST() As FILEREQUESTDataTable
        Get
            Return Me.tableFILEREQUEST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EXTRESREQUEST() As EXTRESREQUESTDataTable
        Get
            Return Me.tableEXTRESREQUEST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FILTER() As FILTERDataTable
        Get
            Return Me.tableFILTER
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCINFO() As DOCINFODataTable
        Get
            Return Me.tableDOCINFO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QUERY() As QUERYDataTable
        Get
            Return Me.tableQUERY
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CLIENTINFO() As CLIENTINFODataTable
        Get
            Return Me.tableCLIENTINFO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LISTINFO() As LISTINFODataTable
        Get
            Return Me.tableLISTINFO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FUNC() As FUNCDataTable
        Get
            Return Me.tableFUNC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FNBD() As FNBDDataTable
        Get
            Return Me.tableFNBD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FNCO() As FNCODataTable
        Get
            Return Me.tableFNCO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FIELDINFOREQUEST() As FIELDINFOREQUESTDataTable
        Get
            Return Me.tableFIELDINFOREQUEST
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FILEUPLOAD() As FILEUPLOADDataTable
        Get
            Return Me.tableFILEUPLOAD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property COPYINTOFIRM() As COPYINTOFIRMDataTable
        Get
            Return Me.tableCOPYINTOFIRM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property USERFILT() As USERFILTDataTable
        Get
            Return Me.tableUSERFILT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MODDLGFUNC() As MODDLGFUNCDataTable
        Get
            Return Me.tableMODDLGFUNC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MODDLG() As MODDLGDataTable
        Get
            Return Me.tableMODDLG
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property INDEXRECHERCHE() As INDEXRECHERCHEDataTable
        Get
            Return Me.tableINDEXRECHERCHE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VALUES() As VALUESDataTable
        Get
            Return Me.tableVALUES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTS() As DOCUMENTSDataTable
        Get
            Return Me.tableDOCUMENTS
        End Get
    End Property
    
End Class
