''' <summary>
''' Builds DataTable instances from a string name. CreateTable maps each recognised name to a new
''' empty typed table from TableDefs and returns Nothing for any name its Select Case does not list,
''' so callers must check the result. AppendUserInfoTable uses CreateTable to add a USERINFO table
''' holding one committed row to a dataset. CreatePredefinedTable builds a fixed-content table for
''' one name, DAYKIND, whose rows FillPredefTable reads from a culture-specific resource string
''' split on a separator.
''' </summary>
Public Class TableFactory

    ''' <summary>
    ''' Returns the dataset that was passed in, or a new one when Nothing was passed. If a table
    ''' with the same name is already in that dataset, Tables.Add throws instead of adding a second
    ''' one.
    ''' </summary>
    Public Shared Function AppendUserInfoTable(result As System.Data.DataSet, lanClient As String, workstation As String) As System.Data.DataSet


        Dim UserInfoTable As System.Data.DataTable = CreateTable("USERINFO")

        If (result Is Nothing) Then
            result = New System.Data.DataSet()
        End If
        result.Tables.Add(UserInfoTable)
        ' Values fill the first two columns by position, and a Nothing lanClient is stored as an
        ' empty string. AcceptChanges marks the row Unchanged, so later change tracking does not
        ' report it as an inserted row.
        UserInfoTable.Rows.Add(If(lanClient, String.Empty), workstation).AcceptChanges()
        Return result
    End Function

    ''' <summary>
    ''' Select Case has no Case Else, so an unlisted or Nothing name leaves NewTable as Nothing.
    ''' </summary>
    Public Shared Function CreateTable(TabName As String) As System.Data.DataTable

        Dim NewTable As System.Data.DataTable = Nothing
        Select Case TabName

            Case "BASE"
                NewTable = New TableDefs.BASEDataTable

            Case "CNSTINFO"
                NewTable = New TableDefs.CNSTINFODataTable

            Case "DOCUMENTS"
                NewTable = New TableDefs.DOCUMENTSDataTable

            Case "DOCUMENTCONTENTS"
                NewTable = New TableDefs.DOCUMENTCONTENTSDataTable

            Case "TARGETS"
                NewTable = New TableDefs.TARGETSDataTable

            Case "TABMESSAGES"
                NewTable = New TableDefs.TABMESSAGESDataTable

            Case "QUERYPNL"
                NewTable = New TableDefs.QUERYPNLDataTable

            Case "APPENDIX"
                NewTable = New TableDefs.APPENDIXDataTable

            Case "APPENDIXCONTENT"
                NewTable = New TableDefs.APPENDIXCONTENTDataTable

            Case "DLLS"
                NewTable = New TableDefs.DLLSDataTable

            Case "LISTINFO"
                NewTable = New TableDefs.LISTINFODataTable

            Case "FILEREQUEST"
                NewTable = New TableDefs.FILEREQUESTDataTable

            Case "EXTRESREQUEST"
                NewTable = New TableDefs.EXTRESREQUESTDataTable

            Case "CONTENTSTREAMINFO"
                NewTable = New TableDefs.CONTENTSTREAMINFODataTable

            Case "FILTER"
                NewTable = New TableDefs.FILTERDataTable

            Case "DOCINFO"
                NewTable = New TableDefs.DOCINFODataTable

            Case "TARGETINFO"
                ' This is the only branch that also sets TableName, through an object initializer
                ' that runs after the constructor.
                NewTable = New TableDefs.TARGETINFODataTable() With {.TableName = TabName}

            Case "QUERY"
                NewTable = New TableDefs.QUERYDataTable

            Case "CLIENTINFO"
                NewTable = New TableDefs.CLIENTINFODataTable

            Case "FNCO"
                NewTable = New TableDefs.FNCODataTable

            Case "FNBD"
                NewTable = New TableDefs.FNBDDataTable

            Case "FUNC"
                NewTable = New TableDefs.FUNCDataTable

            Case "FIELDINFOREQUEST"
                NewTable = New TableDefs.FIELDINFOREQUESTDataTable

            Case "FILEUPLOAD"
                NewTable = New TableDefs.FILEUPLOADDataTable

            Case "COPYINTOFIRM"
                NewTable = New TableDefs.COPYINTOFIRMDataTable

            Case "USERFILT"
                NewTable = New TableDefs.USERFILTDataTable

            Case "MODDLG"
                NewTable = New TableDefs.MODDLGDataTable

            Case "MODDLGFUNC"
                NewTable = New TableDefs.MODDLGFUNCDataTable

            Case "INDEXRECHERCHE"
                NewTable = New TableDefs.INDEXRECHERCHEDataTable

            Case "VALUES"
                NewTable = New TableDefs.VALUESDataTable

            Case "AUTHENTICATIONS"
                NewTable = New TableDefs.AUTHENTICATIONSDataTable

            Case "KOMUSTRAND"
                NewTable = New TableDefs.KOMUSTRANDDataTable

            Case "KOMUSTRANDST01"
                NewTable = New TableDefs.KOMUSTRANDST01DataTable

            Case "KOMUSTRANDST02"
                NewTable = New TableDefs.KOMUSTRANDST02DataTable

            Case "CHANGEPASSWORD"
                NewTable = New TableDefs.CHANGEPASSWORDDataTable

            Case "USERINFO"
                NewTable = New TableDefs.USERINFODataTable

            Case "CURRENTUSER"
                NewTable = New TableDefs.CURRENTUSERDataTable

            Case "EXPLSTRENGTHWEIGHT"
                NewTable = New TableDefs.EXPLSTRENGTHWEIGHTDataTable

            Case "PTMGPRRTCHART"
                NewTable = New TableDefs.PTMGPRRTCHARTDataTable

            Case "FIRMS"
                NewTable = New TableDefs.FIRMSDataTable

            Case "DMKBRESULT"
                NewTable = New TableDefs.DMKBRESULTDataTable

            ' The key "AUTOMAIL" maps to a class whose prefix ends in S, so the key and the class
            ' prefix differ here.
            Case "AUTOMAIL"
                NewTable = New TableDefs.AUTOMAILSDataTable

            Case "WORKSTATUS"
                NewTable = New TableDefs.WORKSTATUSDataTable

            Case "KNOWLEDGEBASERESULT"
                NewTable = New TableDefs.KNOWLEDGEBASERESULTDataTable

            Case "LFLDPARAMETER"
                NewTable = New TableDefs.LFLDPARAMETERDataTable

            Case "CLIENTMESSAGEREQUEST"
                NewTable = New TableDefs.CLIENTMESSAGEREQUESTDataTable

            Case "DOVE_REF"
                NewTable = New TableDefs.DOVE_REFDataTable

            Case "DUMMY"
                NewTable = New TableDefs.DUMMYDataTable

        End Select

        Return NewTable

    End Function

    ''' <summary>
    ''' Only "DAYKIND" is recognised. Any other name returns Nothing and no resource lookup takes
    ''' place.
    ''' </summary>
    Public Shared Function CreatePredefinedTable(TabName As String, ci As System.Globalization.CultureInfo) As System.Data.DataTable

        Dim NewTable As System.Data.DataTable = Nothing
        Select Case TabName

            Case "DAYKIND"
                ' The TableName must be set before filling, because FillPredefTable builds its
                ' resource key from it.
                NewTable = New TablePreDef.TabSimpleDataTable With {.TableName = "DAYKIND"}
                FillPredefTable(NewTable, ci, ",")

        End Select

        Return NewTable

    End Function

    Private Shared Sub FillPredefTable(t As System.Data.DataTable, ci As System.Globalization.CultureInfo, separator As String)
        ' The key is "tabContent" followed by the table name, for example "tabContentDAYKIND", and
        ' it is looked up for culture ci.
        Dim TabContent As String = My.Resources.TablePreDef_.ResourceManager.GetString("tabContent" + t.TableName, ci)

        ' CChar keeps only the first character of separator, so a separator longer than one
        ' character splits on its first character alone.
        Dim ListItems As String() = TabContent.Split(New Char() {CChar(separator)})
        ' nrows is the index of the last complete row. With 7 items and 2 columns, 7 \ 2 = 3 and 3
        ' - 1 = 2, so rows 0 to 2 use items 0 to 5 and the seventh item is dropped. With fewer
        ' items than columns, nrows is -1 and no rows are added.
        Dim nrows As Integer = (ListItems.Length \ t.Columns.Count) - 1

        For i As Integer = 0 To nrows
            Dim r As System.Data.DataRow = t.NewRow
            For j As Integer = 0 To t.Columns.Count - 1
                ' Items are read row by row. With 2 columns, row 1 column 0 takes item 1 * 2 + 0 =
                ' 2.
                r(j) = ListItems.GetValue(i * t.Columns.Count + j)
            Next
            t.Rows.Add(r)
        Next
        ' Committing the rows marks them Unchanged, so the filled content counts as baseline data
        ' and not as pending inserts.
        t.AcceptChanges()
    End Sub
End Class
