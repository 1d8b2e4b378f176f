Option Strict Off
Option Explicit On

Partial Public Class TableDefs
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableQUERYPNL = CType(MyBase.Tables("QUERYPNL"),QUERYPNLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQUERYPNL) Is Nothing) Then
                Me.tableQUERYPNL.InitVars
            End If
        End If
        Me.tableTABMESSAGES = CType(MyBase.Tables("TABMESSAGES"),TABMESSAGESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTABMESSAGES) Is Nothing) Then
                Me.tableTABMESSAGES.InitVars
            End If
        End If
        Me.tableAPPENDIX = CType(MyBase.Tables("APPENDIX"),APPENDIXDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAPPENDIX) Is Nothing) Then
                Me.tableAPPENDIX.InitVars
            End If
        End If
        Me.tableDLLS = CType(MyBase.Tables("DLLS"),DLLSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDLLS) Is Nothing) Then
                Me.tableDLLS.InitVars
            End If
        End If
        Me.tableTARGETINFO = CType(MyBase.Tables("TARGETINFO"),TARGETINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableTARGETINFO) Is Nothing) Then
                Me.tableTARGETINFO.InitVars
            End If
        End If
        Me.tableFILEREQUEST = CType(MyBase.Tables("FILEREQUEST"),FILEREQUESTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFILEREQUEST) Is Nothing) Then
                Me.tableFILEREQUEST.InitVars
            End If
        End If
        Me.tableEXTRESREQUEST = CType(MyBase.Tables("EXTRESREQUEST"),EXTRESREQUESTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEXTRESREQUEST) Is Nothing) Then
                Me.tableEXTRESREQUEST.InitVars
            End If
        End If
        Me.tableFILTER = CType(MyBase.Tables("FILTER"),FILTERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFILTER) Is Nothing) Then
                Me.tableFILTER.InitVars
            End If
        End If
        Me.tableDOCINFO = CType(MyBase.Tables("DOCINFO"),DOCINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCINFO) Is Nothing) Then
                Me.tableDOCINFO.InitVars
            End If
        End If
        Me.tableQUERY = CType(MyBase.Tables("QUERY"),QUERYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQUERY) Is Nothing) Then
                Me.tableQUERY.InitVars
            End If
        End If
        Me.tableCLIENTINFO = CType(MyBase.Tables("CLIENTINFO"),CLIENTINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLIENTINFO) Is Nothing) Then
                Me.tableCLIENTINFO.InitVars
            End If
        End If
        Me.tableLISTINFO = CType(MyBase.Tables("LISTINFO"),LISTINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableLISTINFO) Is Nothing) Then
                Me.tableLISTINFO.InitVars
            End If
        End If
        Me.tableFUNC = CType(MyBase.Tables("FUNC"),FUNCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFUNC) Is Nothing) Then
                Me.tableFUNC.InitVars
            End If
        End If
        Me.tableFNBD = CType(MyBase.Tables("FNBD"),FNBDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFNBD) Is Nothing) Then
                Me.tableFNBD.InitVars
            End If
        End If
        Me.tableFNCO = CType(MyBase.Tables("FNCO"),FNCODataTable)
        If (initTable = true) Then
            If (Not (Me.tableFNCO) Is Nothing) Then
                Me.tableFNCO.InitVars
            End If
        End If
        Me.tableFIELDINFOREQUEST = CType(MyBase.Tables("FIELDINFOREQUEST"),FIELDINFOREQUESTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFIELDINFOREQUEST) Is Nothing) Then
                Me.tableFIELDINFOREQUEST.InitVars
            End If
        End If
        Me.tableFILEUPLOAD = CType(MyBase.Tables("FILEUPLOAD"),FILEUPLOADDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFILEUPLOAD) Is Nothing) Then
                Me.tableFILEUPLOAD.InitVars
            End If
        End If
        Me.tableCOPYINTOFIRM = CType(MyBase.Tables("COPYINTOFIRM"),COPYINTOFIRMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCOPYINTOFIRM) Is Nothing) Then
                Me.tableCOPYINTOFIRM.InitVars
            End If
        End If
        Me.tableUSERFILT = CType(MyBase.Tables("USERFILT"),USERFILTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSERFILT) Is Nothing) Then
                Me.tableUSERFILT.InitVars
            End If
        End If
        Me.tableMODDLGFUNC = CType(MyBase.Tables("MODDLGFUNC"),MODDLGFUNCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMODDLGFUNC) Is Nothing) Then
                Me.tableMODDLGFUNC.InitVars
            End If
        End If
        Me.tableMODDLG = CType(MyBase.Tables("MODDLG"),MODDLGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMODDLG) Is Nothing) Then
                Me.tableMODDLG.InitVars
            End If
        End If
        Me.tableINDEXRECHERCHE = CType(MyBase.Tables("INDEXRECHERCHE"),INDEXRECHERCHEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableINDEXRECHERCHE) Is Nothing) Then
                Me.tableINDEXRECHERCHE.InitVars
            End If
        End If
        Me.tableVALUES = CType(MyBase.Tables("VALUES"),VALUESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVALUES) Is Nothing) Then
                Me.tableVALUES.InitVars
            End If
        End If
        Me.tableDOCUMENTS = CType(MyBase.Tables("DOCUMENTS"),DOCUMENTSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTS) Is Nothing) Then
                Me.tableDOCUMENTS.InitVars
            End If
        End If
        Me.tableTARGETS = CType(MyBase.Tables("TARGETS"),TARGETSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTARGETS) Is Nothing) Then
                Me.tableTARGETS.InitVars
            End If
        End If
        Me.tableFEEDBACKST01 = CType(MyBase.Tables("FEEDBACKST01"),FEEDBACKST01DataTable)
        If (initTable = true) Then
            If (Not (Me.tableFEEDBACKST01) Is Nothing) Then
                Me.tableFEEDBACKST01.InitVars
            End If
        End If
        Me.tableAUTHENTICATIONS = CType(MyBase.Tables("AUTHENTICATIONS"),AUTHENTICATIONSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAUTHENTICATIONS) Is Nothing) Then
                Me.tableAUTHENTICATIONS.InitVars
            End If
        End If
        Me.tableKOMUSTRAND = CType(MyBase.Tables("KOMUSTRAND"),KOMUSTRANDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKOMUSTRAND) Is Nothing) Then
                Me.tableKOMUSTRAND.InitVars
            End If
        End If
        Me.tableKOMUSTRANDST01 = CType(MyBase.Tables("KOMUSTRANDST01"),KOMUSTRANDST01DataTable)
        If (initTable = true) Then
            If (Not (Me.tableKOMUSTRANDST01) Is Nothing) Then
                Me.tableKOMUSTRANDST01.InitVars
            End If
        End If
        Me.tableKOMUSTRANDST02 = CType(MyBase.Tables("KOMUSTRANDST02"),KOMUSTRANDST02DataTable)
        If (initTable = true) Then
            If (Not (Me.tableKOMUSTRANDST02) Is Nothing) Then
                Me.tableKOMUSTRANDST02.InitVars
            End If
        End If
        Me.tableCHANGEPASSWORD = CType(MyBase.Tables("CHANGEPASSWORD"),CHANGEPASSWORDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCHANGEPASSWORD) Is Nothing) Then
                Me.tableCHANGEPASSWORD.InitVars
            End If
        End If
        Me.tableAPPENDIXCONTENT = CType(MyBase.Tables("APPENDIXCONTENT"),APPENDIXCONTENTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAPPENDIXCONTENT) Is Nothing) Then
                Me.tableAPPENDIXCONTENT.InitVars
            End If
        End If
        Me.tableBASE = CType(MyBase.Tables("BASE"),BASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBASE) Is Nothing) Then
                Me.tableBASE.InitVars
            End If
        End If
        Me.tableUSERINFO = CType(MyBase.Tables("USERINFO"),USERINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSERINFO) Is Nothing) Then
                Me.tableUSERINFO.InitVars
            End If
        End If
        Me.tableCURRENTUSER = CType(MyBase.Tables("CURRENTUSER"),CURRENTUSERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCURRENTUSER) Is Nothing) Then
                Me.tableCURRENTUSER.InitVars
            End If
        End If
        Me.tableEXPLSTRENGTHWEIGHT = CType(MyBase.Tables("EXPLSTRENGTHWEIGHT"),EXPLSTRENGTHWEIGHTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEXPLSTRENGTHWEIGHT) Is Nothing) Then
                Me.tableEXPLSTRENGTHWEIGHT.InitVars
            End If
        End If
        Me.tableCNSTINFO = CType(MyBase.Tables("CNSTINFO"),CNSTINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableCNSTINFO) Is Nothing) Then
                Me.tableCNSTINFO.InitVars
            End If
        End If
        Me.tablePTMGPRRTCHART = CType(MyBase.Tables("PTMGPRRTCHART"),PTMGPRRTCHARTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePTMGPRRTCHART) Is Nothing) Then
                Me.tablePTMGPRRTCHART.InitVars
            End If
        End If
        Me.tableFIRMS = CType(MyBase.Tables("FIRMS"),FIRMSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFIRMS) Is Nothing) Then
                Me.tableFIRMS.InitVars
            End If
        End If
        Me.tableDMKBRESULT = CType(MyBase.Tables("DMKBRESULT"),DMKBRESULTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDMKBRESULT) Is Nothing) Then
                Me.tableDMKBRESULT.InitVars
            End If
        End If
        Me.tableAUTOMAILS = CType(MyBase.Tables("AUTOMAILS"),AUTOMAILSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAUTOMAILS) Is Nothing) Then
                Me.tableAUTOMAILS.InitVars
            End If
        End If
        Me.tableWORKSTATUS = CType(MyBase.Tables("WORKSTATUS"),WORKSTATUSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWORKSTATUS) Is Nothing) Then
                Me.tableWORKSTATUS.InitVars
            End If
        End If
        Me.tableKNOWLEDGEBASERESULT = CType(MyBase.Tables("KNOWLEDGEBASERESULT"),KNOWLEDGEBASERESULTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKNOWLEDGEBASERESULT) Is Nothing) Then
                Me.tableKNOWLEDGEBASERESULT.InitVars
            End If
        End If
        Me.tableLFLDPARAMETER = CType(MyBase.Tables("LFLDPARAMETER"),LFLDPARAMETERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLFLDPARAMETER) Is Nothing) Then
                Me.tableLFLDPARAMETER.InitVars
            End If
        End If
        Me.tableLISTCOLORDEF = CType(MyBase.Tables("LISTCOLORDEF"),LISTCOLORDEFDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLISTCOLORDEF) Is Nothing) Then
                Me.tableLISTCOLORDEF.InitVars
            End If
        End If
        Me.tableLFLDEXPRESSION = CType(MyBase.Tables("LFLDEXPRESSION"),LFLDEXPRESSIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLFLDEXPRESSION) Is Nothing) Then
                Me.tableLFLDEXPRESSION.InitVars
            End If
        End If
        Me.tableLFLDEXPRESSIONST01 = CType(MyBase.Tables("LFLDEXPRESSIONST01"),LFLDEXPRESSIONST01DataTable)
        If (initTable = true) Then
            If (Not (Me.tableLFLDEXPRESSIONST01) Is Nothing) Then
                Me.tableLFLDEXPRESSIONST01.InitVars
            End If
        End If
        Me.tableTNOT = CType(MyBase.Tables("TNOT"),TNOTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTNOT) Is Nothing) Then
                Me.tableTNOT.InitVars
            End If
        End If
        Me.tableNOTATIONERROR = CType(MyBase.Tables("NOTATIONERROR"),NOTATIONERRORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNOTATIONERROR) Is Nothing) Then
                Me.tableNOTATIONERROR.InitVars
            End If
        End If
        Me.tableNOTATIONWARNING = CType(MyBase.Tables("NOTATIONWARNING"),NOTATIONWARNINGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNOTATIONWARNING) Is Nothing) Then
                Me.tableNOTATIONWARNING.InitVars
            End If
        End If
        Me.tableNOTATIONINFO = CType(MyBase.Tables("NOTATIONINFO"),NOTATIONINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableNOTATIONINFO) Is Nothing) Then
                Me.tableNOTATIONINFO.InitVars
            End If
        End If
        Me.tableNOTATIONINFOST01 = CType(MyBase.Tables("NOTATIONINFOST01"),NOTATIONINFOST01DataTable)
        If (initTable = true) Then
            If (Not (Me.tableNOTATIONINFOST01) Is Nothing) Then
                Me.tableNOTATIONINFOST01.InitVars
            End If
        End If
        Me.tableNOTATIONINFOST02 = CType(MyBase.Tables("NOTATIONINFOST02"),NOTATIONINFOST02DataTable)
        If (initTable = true) Then
            If (Not (Me.tableNOTATIONINFOST02) Is Nothing) Then
                Me.tableNOTATIONINFOST02.InitVars
            End If
        End If
        Me.tableMANSURROGATES = CType(MyBase.Tables("MANSURROGATES"),MANSURROGATESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMANSURROGATES) Is Nothing) Then
                Me.tableMANSURROGATES.InitVars
            End If
        End If
        Me.tableSNOT = CType(MyBase.Tables("SNOT"),SNOTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSNOT) Is Nothing) Then
                Me.tableSNOT.InitVars
            End If
        End If
        Me.tableSNOTST01 = CType(MyBase.Tables("SNOTST01"),SNOTST01DataTable)
        If (initTable = true) Then
            If (Not (Me.tableSNOTST01) Is Nothing) Then
                Me.tableSNOTST01.InitVars
            End If
        End If
        Me.tableSHIFTNOTATIONERROR = CType(MyBase.Tables("SHIFTNOTATIONERROR"),SHIFTNOTATIONERRORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSHIFTNOTATIONERROR) Is Nothing) Then
                Me.tableSHIFTNOTATIONERROR.InitVars
            End If
        End If
        Me.tableCLIENTMESSAGEREQUEST = CType(MyBase.Tables("CLIENTMESSAGEREQUEST"),CLIENTMESSAGEREQUESTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLIENTMESSAGEREQUEST) Is Nothing) Then
                Me.tableCLIENTMESSAGEREQUEST.InitVars
            End If
        End If
        Me.tableCONTENTSTREAMINFO = CType(MyBase.Tables("CONTENTSTREAMINFO"),CONTENTSTREAMINFODataTable)
        If (initTable = true) Then
            If (Not (Me.tableCONTENTSTREAMINFO) Is Nothing) Then
                Me.tableCONTENTSTREAMINFO.InitVars
            End If
        End If
        Me.tableDUMMY = CType(MyBase.Tables("DUMMY"),DUMMYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDUMMY) Is Nothing) Then
                Me.tableDUMMY.InitVars
            End If
        End If
        Me.tableDOCUMENTCONTENTS = CType(MyBase.Tables("DOCUMENTCONTENTS"),DOCUMENTCONTENTSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTCONTENTS) Is Nothing) Then
                Me.tableDOCUMENTCONTENTS.InitVars
            End If
        End If
        Me.tableDOVE_REF = CType(MyBase.Tables("DOVE_REF"),DOVE_REFDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOVE_REF) Is Nothing) Then
                Me.tableDOVE_REF.InitVars
            End If
        End If
    End Sub
    
End Class
