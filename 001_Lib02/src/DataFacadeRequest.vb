Imports Lib02.Security
Imports Lib04.Query
Imports PatConstants
Imports StringHlp

''' <summary>
''' Request side of the exchange. The QUERY table holds one row per query: firm, context, method
''' and transaction id. Each query has its own data set, reached by index, which holds its
''' field-info, file, filter and parameter tables. CLIENTINFO holds key/value settings that
''' apply to the whole request. Members without an index act on Current. When Current is -1 they
''' add nothing and return Nothing. Most adders work only when Direction includes RES; the
''' server-parameter adder needs REQ.
''' </summary>
Public Class DataFacadeRequest
    Inherits DataFacade

#Region "new"

    ''' <summary>
    ''' Aufruf bei ReqResList.Add
    ''' </summary>
    ''' <param name="rr"></param>
    ''' <remarks></remarks>
    Friend Sub New(rr As ReqRes, ci As Globalization.CultureInfo)
        MyBase.New(rr)
        ' Goes through the overriding setter, so with RES in Direction the culture name is
        ' also stored as a client-info row and travels with the request.
        Me.CultureInfo = ci
    End Sub

    ''' <summary>
    ''' Aufruf bei <see cref="PatConstants.DirectionEnum.REQ" />, Request vorhanden
    ''' </summary>
    ''' <param name="rr"></param>
    ''' <param name="request"></param>
    ''' <remarks></remarks>
    Friend Sub New(rr As ReqRes, request As DataSet, Optional [readOnly] As Boolean = True)
        MyBase.New(rr, request, [readOnly])
        'CultureInfo
        Dim dtCi = _ds.Tables(PatConstants.CN_CLIENTINFO)
        If Not dtCi Is Nothing Then
            Dim drCi As DataRow
            Dim VConst As TableColumns.CLIENTINFO
            ' Rows.Find needs a primary key on the client-info table. The key must match the
            ' literal that the CultureInfo setter writes.
            drCi = dtCi.Rows.Find("cultureInfo")
            If Not drCi Is Nothing Then
                ' Assigns through MyBase so the overriding setter does not write the culture
                ' back into the client-info table it was just read from. An unknown culture
                ' name makes the CultureInfo constructor throw.
                MyBase.CultureInfo = New Globalization.CultureInfo(DataFacade.ColValue(drCi, VConst.VALUE, , DataRowVersion.Current).ToString)
            End If
        End If
    End Sub

#End Region

    Private _dtClientInfo As DataTable
    Private _dtQuery As DataTable

    Protected Overrides Sub InitClass()

        ' Existing tables are taken over only for REQ. In every case both fields are
        ' non-Nothing afterwards, and the query and client-info members rely on that.
        If (Me.Direction And DirectionEnum.REQ) > 0 Then
            _dtClientInfo = _ds.Tables(CN_CLIENTINFO)
            _dtQuery = _ds.Tables(PatConstants.CN_QUERY)
        End If
        If _dtQuery Is Nothing Then
            _dtQuery = PatConstants.TableFactory.CreateTable(PatConstants.CN_QUERY)
            _ds.Tables.Add(_dtQuery)
        End If
        If _dtClientInfo Is Nothing Then
            _dtClientInfo = PatConstants.TableFactory.CreateTable(PatConstants.CN_CLIENTINFO)
            _ds.Tables.Add(_dtClientInfo)
        End If
    End Sub

#Region "Query-Info"


    ''' <summary>
    '''Zugriff auf den Context-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Context(ByVal index As Integer) As String
        Get
            Dim vConst As TableColumns.QUERY
            Return DataFacade.ColValue(_dtQuery, index, vConst.CONTEXT)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den Context-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Context() As String
        Get
            ' Without a current query this returns Nothing. The other parameterless accessors
            ' below behave the same way, returning Nothing, False, or the enum's zero value.
            If Current > -1 Then Return Me.Context(Current)
        End Get
    End Property
    ''' <summary>
    ''' Gibt die Anzahl der definierten Querys zurück
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property Count() As Integer
        Get
            ' Returns 0 while no query table exists.
            If Not _dtQuery Is Nothing Then
                Return _dtQuery.Rows.Count
            End If
        End Get
    End Property
    Public Overrides Property CultureInfo As System.Globalization.CultureInfo
        Get
            Return MyBase.CultureInfo
        End Get
        Set(value As System.Globalization.CultureInfo)
            ' The culture is stored only when Direction includes RES; otherwise only the base
            ' value changes. Nothing removes the row, because AddClientInfo treats Nothing
            ' like an empty value. value.ToString gives the culture name, such as "de-CH",
            ' which the request constructor reads back.
            If (Me.Direction And DirectionEnum.RES) > 0 Then
                If value Is Nothing Then
                    AddClientInfo("cultureInfo", Nothing)
                Else
                    AddClientInfo("cultureInfo", value.ToString)
                End If
            End If
            MyBase.CultureInfo = value
        End Set
    End Property

#End Region

#Region "Fieldinfo"
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-INFOCONDPARAM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestCondParam() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestCondParam(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-INFOCONDPARAM
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestCondParam(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            ' Only row 0 of the query's field-info-request table is read, although
            ' AddFieldInfoRequest appends rows. Later requests on the same query are not
            ' reachable through these properties.
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.INFOCONDPARAM)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-INFOCONTEXT
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestInfoContext() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestInfoContext(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-INFOCONTEXT
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestInfoContext(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.INFOCONTEXT)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BaseFirm
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBaseFirm() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestBaseFirm(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BaseFirm
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBaseFirm(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.BASEFIRM)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BaseContext
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBaseContext() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestBaseContext(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BaseContext
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBaseContext(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.BASECONTEXT)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BasePKey
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBasePKey() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestBasePKey(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-BasePKey
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestBasePKey(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.BASEPKEY)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-ObjectIdentifier
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestObjectIdentifier() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestObjectIdentifier(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-ObjectIdentifier
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestObjectIdentifier(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.OBJECTIDENTIFIER)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-QMode
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestQMode() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestQMode(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-QMode
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestQMode(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.QMODE)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-Tag
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestTag() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestTag(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-Tag
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestTag(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.TAG)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-NodeValue
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestValue() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestValue(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-NodeValue
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestValue(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.NODEVALUE)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-READONLY
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoReadOnly() As Boolean
        Get
            If Current > -1 Then
                Return Me.FieldInfoReadOnly(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-READONLY
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoReadOnly(ByVal index As Integer) As Boolean
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.READONLY, False)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-FieldInfoType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestFIType() As PatConstants.enumFieldInfoType
        Get
            If Current > -1 Then
                Return Me.FieldInfoRequestFIType(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-FieldInfoType
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoRequestFIType(ByVal index As Integer) As PatConstants.enumFieldInfoType
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.FIELDINFOTYPE, PatConstants.enumFieldInfoType.none)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-GetListDirectly
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoGetListDirectly() As Boolean
        Get
            If Current > -1 Then
                Return Me.FieldInfoGetListDirectly(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-GetListDirectly
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoGetListDirectly(ByVal index As Integer) As Boolean
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.GETLISTDIRECTLY, False)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-PKeyBezFilter
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoPkeyBezFilter() As String
        Get
            If Current > -1 Then
                Return Me.FieldInfoPkeyBezFilter(Current)
            Else
                Return Nothing
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FieldInfoRequest-PKeyBezFilter
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FieldInfoPkeyBezFilter(ByVal index As Integer) As String
        Get
            Dim fi As TableColumns.FIELDINFOREQUEST
            Return DataFacade.ColValue(Me.Table(index, PatConstants.CN_FIELDINFOREQUEST), 0, fi.PKEYBEZFILTER)
        End Get
    End Property

#End Region

#Region "Fileinfo"

    ''' <summary>
    '''Gibt an, ob Dateien angfordert werden sollen (für das aktuelle Query)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FileInfoRequestExists() As Boolean
        Get
            ' AndAlso keeps -1 from reaching the indexed overload.
            Return Current > -1 AndAlso Me.FileInfoRequestExists(Current)
        End Get
    End Property
    ''' <summary>
    ''' Gibt an, ob Dateien angfordert werden sollen (für das Query am Index)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FileInfoRequestExists(ByVal index As Integer) As Boolean
        Get
            Dim dt As DataTable
            Dim vConst As TableColumns.FILEREQUEST
            dt = Me.Table(index, PatConstants.CN_FILEREQUEST)
            ' Returns False when the query has no file-request table.
            If dt IsNot Nothing Then Return dt.Rows.Count > 0
        End Get
    End Property

#End Region

#Region "Filter"

    ''' <summary>
    '''Gibt an, ob Filterinfos vorhanden sind
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FilterInfoExists() As Boolean
        Get
            Return Current > -1 AndAlso Me.FilterInfoExists(Current)
        End Get
    End Property
    ''' <summary>
    ''' Gibt an, ob Filterinfos vorhanden sind
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property FilterInfoExists(ByVal index As Integer) As Boolean
        Get
            Dim dt As DataTable
            Dim vConst As TableColumns.FILTER
            dt = Me.Table(index, PatConstants.CN_FILTER)
            If Not dt Is Nothing Then Return dt.Rows.Count > 0
        End Get
    End Property

#End Region

#Region "Server Operation"

    ''' <summary>
    '''Zugriff auf den FIRM-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Firm() As String
        Get
            If Current > -1 Then
                Return Me.Firm(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den FIRM-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Firm(ByVal index As Integer) As String
        Get
            Dim vConst As TableColumns.QUERY
            Return DataFacade.ColValue(_dtQuery, index, vConst.FIRM)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den Method-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Method() As String
        Get
            If Current > -1 Then
                Return Me.Method(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den Method-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Method(ByVal index As Integer) As String
        Get
            Dim vConst As TableColumns.QUERY
            Return DataFacade.ColValue(_dtQuery, index, vConst.METHOD)
        End Get
    End Property
    ''' <summary>
    ''' Gibt an, ob Infos zum aktuellen Query-COPYINTOFIRM enthält
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CopyIntoFirmInfoExists() As Boolean
        Get
            Return Me.Current > -1 AndAlso Me.CopyIntoFirmInfoExists(Me.Current)
        End Get
    End Property
    ''' <summary>
    ''' Gibt an, ob Infos zum aktuellen Query-COPYINTOFIRM enthält
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CopyIntoFirmInfoExists(ByVal index As Integer) As Boolean
        Get
            Dim dt As DataTable
            Dim vConst As TableColumns.COPYINTOFIRM
            dt = Me.Table(index, PatConstants.CN_COPYINTOFIRM)
            If Not dt Is Nothing Then Return dt.Rows.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Zugriff auf das entsprechenden Query-Dataset
    ''' (Ist Nothing, wenn aktuell kein Query vorhanden ist.)
    ''' </summary>
    ''' <value>Das entsprechend verlangte Query (oder Nothing)</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Query() As DataSet
        Get
            If Current > -1 Then
                Return Me.Query(Current)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Zugriff auf das entsprechenden Query-Dataset
    ''' </summary>
    ''' <value>Das entsprechend verlangte Query</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Query(ByVal index As Integer) As DataSet
        Get
            Return Me(index)
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den (optionalen) TransactionId-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TransactionId() As String
        Get
            If Current > -1 Then
                Return Me.TransactionId(Current)
            End If
        End Get
    End Property
    ''' <summary>
    '''Zugriff auf den (optionalen) TransactionId-Node
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TransactionId(ByVal index As Integer) As String
        Get
            Dim vConst As TableColumns.QUERY
            Return DataFacade.ColValue(Me._dtQuery, index, vConst.TRANSACTIONID)
        End Get
    End Property

#End Region

#Region "ClientInfo"

    ''' <summary>
    ''' Fügt dem ClientInfo - Node einen neuen Key mit dem entsprechenden Value hinzu
    ''' </summary>
    ''' <param name="key"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub AddClientInfo(ByVal key As String, ByVal value As String)
        Dim ciRow As TableDefs.CLIENTINFORow
        Dim vConst As TableColumns.CLIENTINFO
        ' An empty key is ignored. An empty or Nothing value removes an existing key and never
        ' creates a row, so a key can never hold an empty value.
        If key = "" Then Exit Sub
        With _dtClientInfo
            Dim dr As DataRow = .Rows.Find(key)
            If dr Is Nothing Then
                ' The row array assumes the client-info columns are key then value. Rows.Find
                ' above needs the key column as primary key.
                If value <> "" Then .Rows.Add(New Object() {key, value})
            Else
                If value = "" Then
                    .Rows.Remove(dr)
                Else
                    dr.Item(vConst.VALUE) = value
                End If
            End If
        End With
    End Sub

    ''' <summary>
    '''Ermittelt einen Info-Wert aus dem ClientInfo-Node
    ''' </summary>
    ''' <param name="key">Der abzurufende Key</param>
    ''' <returns></returns>
    ''' <remarks>Gibt Nothing zurück, falls der Key nicht vorhanden ist.</remarks>
    Public Function GetClientInfo(ByVal key As String) As String
        ' Reads the table from the data set on every call instead of using the cached field.
        ' Returns Nothing when the table or the key is missing.
        Dim dt As DataTable = _ds.Tables(CN_CLIENTINFO)
        If Not dt Is Nothing Then
            With dt
                Dim vConst As TableColumns.CLIENTINFO
                Dim dr As DataRow = .Rows.Find(key)
                If Not dr Is Nothing Then Return DataFacade.ColValue(dr, vConst.VALUE).ToString
            End With
        End If
        Return Nothing
    End Function

#End Region

#Region "Field-Request"

    ''' <summary>
    ''' Fügt für das aktuelle Query eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Function AddFieldInfoRequest(ByVal value As String,
                                        ByVal viewHandle As IntPtr,
                                        ByVal rowIdentifier As String,
                                        ByVal columnName As String,
                                        ByVal objectIdentifier As String,
                                        ByVal qMode As String,
                                        ByVal infoCondParam As String,
                                        ByVal infoContext As String,
                                        ByVal baseContext As String,
                                        ByVal baseFirm As String,
                                        ByVal basePKey As String,
                                        ByVal [readOnly] As Boolean,
                                        ByVal fieldInfoType As PatConstants.enumFieldInfoType) As DataTable
        Return Me.AddFieldInfoRequest(
          value, viewHandle, rowIdentifier, columnName,
          objectIdentifier, qMode, infoCondParam, infoContext,
          baseContext, baseFirm, basePKey, [readOnly], fieldInfoType, Nothing)
    End Function
    ''' <summary>
    ''' Fügt für das aktuelle Query eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Function AddFieldInfoRequest(ByVal value As String,
                                        ByVal viewHandle As IntPtr,
                                        ByVal rowIdentifier As String,
                                        ByVal columnName As String,
                                        ByVal objectIdentifier As String,
                                        ByVal qMode As String,
                                        ByVal infoCondParam As String,
                                        ByVal infoContext As String,
                                        ByVal baseContext As String,
                                        ByVal baseFirm As String,
                                        ByVal basePKey As String,
                                        ByVal [readOnly] As Boolean,
                                        ByVal fieldInfoType As PatConstants.enumFieldInfoType,
                                        ByVal tag As String) As DataTable
        ' With no current query, nothing is added and Nothing is returned.
        If Current > -1 Then
            Return Me.AddFieldInfoRequest(Current,
                                          value, viewHandle, rowIdentifier, columnName,
                                          objectIdentifier, qMode, infoCondParam, infoContext,
                                          baseContext, baseFirm, basePKey, [readOnly], fieldInfoType, tag)
        End If
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Function AddFieldInfoRequest(ByVal index As Integer,
                                        ByVal value As String,
                                        ByVal viewHandle As IntPtr,
                                        ByVal rowIdentifier As String,
                                        ByVal columnName As String,
                                        ByVal objectIdentifier As String,
                                        ByVal qMode As String,
                                        ByVal infoCondParam As String,
                                        ByVal infoContext As String,
                                        ByVal baseContext As String,
                                        ByVal baseFirm As String,
                                        ByVal basePKey As String,
                                        ByVal [readOnly] As Boolean,
                                        ByVal fieldInfoType As PatConstants.enumFieldInfoType) As DataTable
        Return Me.AddFieldInfoRequest(index,
                                      value, viewHandle, rowIdentifier, columnName, objectIdentifier,
                                      qMode, infoCondParam, infoContext, baseContext, baseFirm, basePKey,
                                      [readOnly], fieldInfoType, Nothing)
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Function AddFieldInfoRequest(ByVal index As Integer,
                                        ByVal value As String,
                                        ByVal viewHandle As IntPtr,
                                        ByVal rowIdentifier As String,
                                        ByVal columnName As String,
                                        ByVal objectIdentifier As String,
                                        ByVal qMode As String,
                                        ByVal infoCondParam As String,
                                        ByVal infoContext As String,
                                        ByVal baseContext As String,
                                        ByVal baseFirm As String,
                                        ByVal basePKey As String,
                                        ByVal [readOnly] As Boolean,
                                        ByVal fieldInfoType As PatConstants.enumFieldInfoType,
                                        ByVal tag As String) As DataTable
        ' The non-zero flag test converts to True, the same as the > 0 tests elsewhere.
        ' Without RES the function returns Nothing.
        If Me.Direction And DirectionEnum.RES Then
            Return AddFieldInfoRequest(Me(index),
                                       value, viewHandle, rowIdentifier, columnName, objectIdentifier,
                                       qMode, infoCondParam, infoContext, baseContext, baseFirm, basePKey,
                                       [readOnly], fieldInfoType, tag)
        End If
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="dsTo"></param>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Shared Function AddFieldInfoRequest(ByRef dsTo As DataSet,
                                               ByVal value As String,
                                               ByVal viewHandle As IntPtr,
                                               ByVal rowIdentifier As String,
                                               ByVal columnName As String,
                                               ByVal objectIdentifier As String,
                                               ByVal qMode As String,
                                               ByVal infoCondParam As String,
                                               ByVal infoContext As String,
                                               ByVal baseContext As String,
                                               ByVal baseFirm As String,
                                               ByVal basePKey As String,
                                               ByVal [readOnly] As Boolean,
                                               ByVal fieldInfoType As PatConstants.enumFieldInfoType) As DataTable
        Return AddFieldInfoRequest(dsTo,
                                   value, viewHandle, rowIdentifier, columnName, objectIdentifier,
                                   qMode, infoCondParam, infoContext, baseContext, baseFirm, basePKey,
                                   [readOnly], fieldInfoType, Nothing)
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset eine FieldInfo-Anforderung hinzu (falls möglich)
    ''' </summary>
    ''' <param name="dsTo"></param>
    ''' <param name="value"></param>
    ''' <param name="rowIdentifier"></param>
    ''' <param name="columnName"></param>
    ''' <param name="infoCondParam"></param>
    ''' <remarks></remarks>
    Public Shared Function AddFieldInfoRequest(ByRef dsTo As DataSet,
                                               ByVal value As String,
                                               ByVal viewHandle As IntPtr,
                                               ByVal rowIdentifier As String,
                                               ByVal columnName As String,
                                               ByVal objectIdentifier As String,
                                               ByVal qMode As String,
                                               ByVal infoCondParam As String,
                                               ByVal infoContext As String,
                                               ByVal baseContext As String,
                                               ByVal baseFirm As String,
                                               ByVal basePKey As String,
                                               ByVal [readOnly] As Boolean,
                                               ByVal fieldInfoType As PatConstants.enumFieldInfoType,
                                               ByVal tag As String) As DataTable
        Dim dt As DataTable
        Dim dr As TableDefs.FIELDINFOREQUESTRow

        ' dsTo is ByRef. When it is Nothing, a new data set is created and handed back to the
        ' caller's variable. The table is created on first use, and further requests append
        ' rows.
        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(CN_FIELDINFOREQUEST)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FIELDINFOREQUEST)
            dsTo.Tables.Add(dt)
        End If

        ' The array order must follow the FIELDINFOREQUEST column layout, which differs from
        ' the parameter order; qMode comes third. The view handle is stored as Int64 so a
        ' 64-bit handle is kept intact.
        dt.Rows.Add(New Object() {
          value, viewHandle.ToInt64, qMode, infoCondParam, rowIdentifier,
          columnName, infoContext, baseContext, baseFirm, basePKey, [readOnly],
          objectIdentifier, fieldInfoType, tag
        })
        Return dt
    End Function

#End Region

#Region "File-Request"

    ''' <summary>
    ''' Definiert für das aktuelle Query-Dataset eine Datei-Anforderung<para></para>
    ''' </summary>
    ''' <param name="fileType">FileType</param>
    ''' <param name="fileSubType">Unterart</param>
    ''' <param name="name">Dateiname</param>
    ''' <param name="context">Context</param>
    ''' <param name="subDir">IBS-Subdir für Datei-Hinterlegung</param>
    ''' <remarks></remarks>
    Public Function AddFileInfoRequest(ByVal fileType As enumFileType,
                                       ByVal fileSubType As String,
                                       ByVal name As String,
                                       Optional ByVal pkey As String = "",
                                       Optional ByVal context As String = "",
                                       Optional ByVal subDir As String = "",
                                       Optional ByVal fileExistsHandling As enumFileExistHandling = enumFileExistHandling.SendUserToCMDST) As DataTable
        If Current > -1 Then
            Return AddFileInfoRequest(Current, fileType, fileSubType, name, pkey, context, subDir, fileExistsHandling)
        End If
    End Function
    ''' <summary>
    ''' Definiert für ein spezifiziertes Query-Dataset eine Datei-Anforderung<para></para>
    ''' </summary>
    ''' <param name="index">Index des Query-Dataset</param>
    ''' <param name="fileType">FileType</param>
    ''' <param name="fileSubType">Unterart</param>
    ''' <param name="name">Dateiname</param>
    ''' <param name="context">Context (Kann bei FileType = IBS leer sein!)</param>
    ''' <param name="subDir">IBS-Subdir für Datei-Hinterlegung</param>
    ''' <remarks></remarks>
    Public Function AddFileInfoRequest(ByVal index As Integer,
                                       ByVal fileType As enumFileType,
                                       ByVal fileSubType As String,
                                       ByVal name As String,
                                       ByVal pkey As String,
                                       ByVal context As String,
                                       ByVal subDir As String,
                                       ByVal fileExistsHandling As enumFileExistHandling) As DataTable
        If (Me.Direction And DirectionEnum.RES) > 0 Then
            ' The instance overloads do not pass bSynchronous. Requests built through them
            ' therefore always carry False for the synchronous flag.
            Return AddFileInfoRequest(Me(index), fileType, fileSubType, name, pkey, context, subDir, fileExistsHandling)
        End If
    End Function
    ''' <summary>
    ''' Definiert für ein spezifiziertes Query-Dataset eine Datei-Anforderung<para></para>
    ''' </summary>
    ''' <param name="dsTo">Das spezifizierte Query-Dataset</param>
    ''' <param name="fileType">FileType</param>
    ''' <param name="fileSubType">Unterart</param>
    ''' <param name="name">Dateiname</param>
    ''' <param name="context">Context</param>
    ''' <param name="subDir">IBS-Subdir für Datei-Hinterlegung</param>
    ''' <remarks></remarks>
    Public Shared Function AddFileInfoRequest(ByRef dsTo As DataSet,
                                       ByVal fileType As enumFileType,
                                       ByVal fileSubType As String,
                                       ByVal name As String,
                                       Optional ByVal pkey As String = "",
                                       Optional ByVal context As String = "",
                                       Optional ByVal subDir As String = "",
                                       Optional ByVal fileExistsHandling As enumFileExistHandling = enumFileExistHandling.SendUserToCMDST,
                                       Optional ByVal bSynchronous As Boolean = False) As DataTable
        Dim dt As DataTable
        Dim dr As TableDefs.FILEREQUESTRow

        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(PatConstants.CN_FILEREQUEST)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(PatConstants.CN_FILEREQUEST)
            dsTo.Tables.Add(dt)
        End If

        ' The key falls back to the file name when pkey is empty. For example, pkey "" and
        ' name "a.pdf" give the key "a.pdf". Two requests for the same name without a pkey
        ' therefore share a key value.
        dt.Rows.Add(New Object() {(IIf(pkey <> "", pkey, name)), fileType, fileSubType, name, context, subDir, fileExistsHandling, bSynchronous})
        Return dt
    End Function

    Public Shared Function AddExtResRequest(ByRef dsTo As DataSet, storage As String, lan As String, container As String, Resourcename As String, startParams() As String, fileExistsHandling As enumFileExistHandling, bSynchron As Boolean, Optional guid As String = Nothing) As DataTable
        Dim dt As DataTable
        Dim dr As TableDefs.EXTRESREQUESTRow

        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(CN_EXTRESREQUEST)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_EXTRESREQUEST)
            dsTo.Tables.Add(dt)
        End If
        ' The typed row only collects the values. A fresh row built from its ItemArray is what
        ' ends up in the table, so dr itself is never attached.
        dr = dt.NewRow
        ' PKEY is the resource name, so requests for the same resource name share a key value.
        dr.PKEY = Resourcename
        dr.STORAGE = storage
        dr.LAN = lan
        dr.CONTAINER = container
        dr.RESOURCENAME = Resourcename
        If Not startParams Is Nothing Then
            ' Parameters are joined with ¤ into one column, so a parameter that itself
            ' contains ¤ cannot be told apart from a separator when split. With Nothing the
            ' column keeps its default; an empty array gives an empty string.
            dr.STARTPARAMBER = String.Join("¤", startParams)
        End If
        dr.FILEEXISTSHANDLING = fileExistsHandling
        dr.SYNCHRONOUS = bSynchron
        dr.GUID = guid
        dt.Rows.Add(dr.ItemArray)
        Return dt
    End Function

    Public Shared Function AddFileUploadRequest(ByRef dsTo As DataSet, guid As String, chunkNr As Integer, resourcename As String, offset As Integer, chunk As Byte(), hash As String) As DataTable
        Dim dt As DataTable
        Dim dr As TableDefs.FILEUPLOADRow

        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(CN_FILEUPLOAD)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FILEUPLOAD)
            dsTo.Tables.Add(dt)
        End If
        ' Same pattern as the resource request: dr only collects the values, and its ItemArray
        ' is added as a new row.
        dr = dt.NewRow
        dr.GUID = guid
        dr.CHUNKNR = chunkNr
        dr.FILENAME = resourcename
        ' Offset and chunk number are Integer, so offsets up to 2,147,483,647 bytes can be
        ' expressed.
        dr.OFFSET = offset
        ' A Nothing chunk leaves the column at its default.
        If Not chunk Is Nothing Then
            dr.CHUNK = chunk
        End If
        dr.HASH = hash
        dt.Rows.Add(dr.ItemArray)
        Return dt
    End Function
#End Region

#Region "Filter"

    ''' <summary>
    ''' Fügt für das aktuelle Query ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="filter"></param>
    ''' <param name="symbolName"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function AddFilterInfo(ByVal filter As String, ByVal symbolName As String, ByVal value As String) As DataTable
        If Current > -1 Then
            Return Me.AddFilterInfo(Current, filter, symbolName, value)
        End If
    End Function
    ''' <summary>
    ''' Fügt für das aktuelle Query ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="queryDescriptor"></param>
    ''' <remarks></remarks>
    Public Function AddFilterInfo(ByVal queryDescriptor As QueryDescriptor) As DataTable
        ' Returns Nothing when there is no current query.
        Return If(Current > -1, Me.AddFilterInfo(Current, queryDescriptor), Nothing)
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="filter"></param>
    ''' <param name="symbolName"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Function AddFilterInfo(ByVal index As Integer, ByVal filter As String, ByVal symbolName As String, ByVal value As String) As DataTable
        ' Without RES, nothing is added and Nothing is returned.
        If (Me.Direction And DirectionEnum.RES) > 0 Then
            Return AddFilterInfo(Me(index), filter, symbolName, value)
        End If
    End Function
    ''' <summary>
    ''' Fügt für das aktuelle Query ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="index"></param>
    ''' <param name="queryDescriptor"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AddFilterInfo(ByVal index As Integer, ByVal queryDescriptor As QueryDescriptor) As DataTable
        ' Returns Nothing when Direction lacks RES.
        Return If((Me.Direction And DirectionEnum.RES) <= 0, Nothing, AddFilterInfo(Me(index), queryDescriptor))
    End Function
    ''' <summary>
    ''' Fügt für ein spezifiziertes Query-Dataset ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="filter"></param>
    ''' <param name="symbolName"></param>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Shared Function AddFilterInfo(ByRef dsTo As DataSet, ByVal filter As String, ByVal symbolName As String, ByVal value As String, Optional ByVal wrapToXmlNode As Boolean = True) As DataTable
        Dim dt As DataTable
        Dim dr As PatConstants.TableDefs.FILTERRow

        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(CN_FILTER)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FILTER)
            dsTo.Tables.Add(dt)
        End If
        If wrapToXmlNode Then
            ' Wraps the value in an XN_VALUE node and stores its inner XML. With wrapToXmlNode
            ' False, the value goes in exactly as given and must already be in the stored
            ' form.
            Dim sn As New StringHlp.StringNode(PatConstants.XN_VALUE, value)
            dt.Rows.Add(New Object() {filter, symbolName, sn.NodeInnerXML})
        Else
            dt.Rows.Add(New Object() {filter, symbolName, value})
        End If
        Return dt
    End Function
    ''' <summary>
    ''' Fügt für das aktuelle Query ein Filter hinzu (falls möglich)
    ''' </summary>
    ''' <param name="filter">Filtername</param>
    ''' <param name="symbolName">Parametername/FieldName</param>
    ''' <param name="values">Dictionary(Of String, String) mit Parametername / Parameterwert</param>
    ''' <returns></returns>
    ''' <remarks>Datatable mit Filterdefinition(en)</remarks>
    Public Shared Function AddFilterInfo(ByRef dsTo As DataSet, ByVal filter As String, ByVal symbolName As String, ByVal values As Dictionary(Of String, String)) As DataTable
        Dim dt As DataTable
        Dim dr As PatConstants.TableDefs.FILTERRow

        If dsTo Is Nothing Then dsTo = New DataSet
        dt = dsTo.Tables(CN_FILTER)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FILTER)
            dsTo.Tables.Add(dt)
        End If
        ' The filter row holds filter name, symbol name and the parameter XML, in that column
        ' order.
        Dim drNew As DataRow = dt.NewRow()
        Dim sn As New StringHlp.StringNode
        For Each key As String In values.Keys
            ' Entries with an empty or Nothing value are left out of the XML. values must not
            ' be Nothing, or the loop throws.
            If values(key) <> "" Then
                sn.InnerValue(key) = values(key)
            End If
        Next
        drNew.ItemArray = New Object() {filter, symbolName, sn.NodeInnerXML}
        dt.Rows.Add(drNew)
        Return dt
    End Function

    Public Shared Function AddFilterInfo(ByRef dsTo As DataSet, ByVal queryDescriptor As QueryDescriptor) As DataTable
        If dsTo Is Nothing Then dsTo = New DataSet
        Dim dt = dsTo.Tables(CN_FILTER)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FILTER)
            dsTo.Tables.Add(dt)
        End If
        ' With no descriptor, the FILTER table is still created and returned, empty and
        ' without extended properties.
        If queryDescriptor IsNot Nothing Then
            Dim xmlDoc As New Xml.XmlDocument
            Dim parentNode As Xml.XmlElement
            parentNode = xmlDoc.CreateElement("main")
            Dim context = queryDescriptor.Context
            ' ToArray takes a snapshot of the filter items before the loop. The same array is
            ' used afterwards to put the items back in their original order after the
            ' temporary Clear.
            Dim filters = queryDescriptor.FilterItems.ToArray, pCount = filters.Length
            ' ExtendedProperties.Add throws when the key already exists, so this overload may
            ' run only once per FILTER table. A second descriptor on the same table fails on
            ' Context. In the same way, BoolOp fails here if AddFilterBoolOp has already set
            ' it on this table.
            dt.ExtendedProperties.Add("Context", context)
            If Not String.IsNullOrEmpty(queryDescriptor.BoolOp) Then
                dt.ExtendedProperties.Add("BoolOp", queryDescriptor.BoolOp)
            End If
            If Not String.IsNullOrEmpty(queryDescriptor.PreCondition) Then
                dt.ExtendedProperties.Add("PreCondition", queryDescriptor.PreCondition)
            End If
            For p = 0 To pCount - 1
                Dim item = filters(p)
                Dim filtPKey = item.FiltPKey
                Dim symbolName = item.SymbolName
                ' Items with an empty FiltPKey or SymbolName are skipped without an error, but
                ' they are still restored into FilterItems below.
                If filtPKey <> "" AndAlso symbolName <> "" Then
                    Dim dr = dt.NewRow()
                    dr(PatConstants.CN_FILTER) = filtPKey
                    dr(PatConstants.CN_SYMBOLNAME) = symbolName
                    ' One element is reused for every filter item, and RemoveAll clears the
                    ' previous item's parameters. InnerXml yields only the children, without
                    ' the main wrapper. Example: parameters A = "1" and B = "x<y" give
                    ' <A>1</A><B>x&lt;y</B>.
                    parentNode.RemoveAll()
                    For Each valueEntry In item.Parameters
                        ' Each parameter key becomes an element name, so it must be a valid
                        ' XML name or CreateElement throws.
                        parentNode.AppendChild(xmlDoc.CreateElement(valueEntry.Key)).InnerText = valueEntry.Value
                    Next
                    dr(PatConstants.CN_VALUESXMLNODE) = parentNode.InnerXml
                    dt.Rows.Add(dr)
                End If
            Next
            ' A list key takes precedence. When ListPKey is set, ListItems are not serialized
            ' at all, even if present.
            If Not String.IsNullOrEmpty(queryDescriptor.ListPKey) Then
                dt.ExtendedProperties.Add("ListKey", queryDescriptor.ListPKey)
            ElseIf queryDescriptor.ListItems.Count > 0 Then
                If pCount > 0 Then
                    ' Clearing only matters when there were filter items. With pCount = 0,
                    ' both Clear and AddRange are skipped.
                    queryDescriptor.FilterItems.Clear()
                End If
                ' The descriptor is deflated while its filter items are removed. ListDef
                ' therefore carries the list definition without the filters, which were
                ' already written as rows above. The bytes are stored as Base64 text in a
                ' table extended property.
                Using fs = DataProtector.Deflate(queryDescriptor)
                    dt.ExtendedProperties.Add("ListDef", Convert.ToBase64String(fs.ToArray()))
                End Using
                If pCount > 0 Then
                    ' Restores the caller's descriptor so it ends with the same FilterItems it
                    ' came in with.
                    queryDescriptor.FilterItems.AddRange(filters)
                End If
            End If
        End If
        Return dt
    End Function

    ''' <summary>
    ''' The Boolean operator is stored as an extended property of the filter table, not as a
    ''' row, so it applies to all filter rows of the query.
    ''' </summary>
    Public Shared Function AddFilterBoolOp(ByRef dsTo As DataSet, ByVal boolFilterConcat As String) As DataTable
        If dsTo Is Nothing Then dsTo = New DataSet
        Dim dt = dsTo.Tables(PatConstants.CN_FILTER)
        If dt Is Nothing Then
            dt = PatConstants.TableFactory.CreateTable(CN_FILTER)
            dsTo.Tables.Add(dt)
        End If
        ' Unlike the descriptor overload, this checks for the key first. It may therefore be
        ' called repeatedly, and after AddFilterInfo; the last value wins.
        If dt.ExtendedProperties.ContainsKey("BoolOp") Then
            dt.ExtendedProperties("BoolOp") = boolFilterConcat
        Else
            dt.ExtendedProperties.Add("BoolOp", boolFilterConcat)
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Gibt an, ob für dieses Query Filter definiert sind
    ''' </summary>
    ''' <param name="ds">Das zu prüfende Query-Dataset</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function FilterExists(ByVal ds As DataSet) As Boolean
        Dim dt As DataTable
        Dim vConst As TableColumns.FILTER
        dt = ds.Tables("FILTER")
        ' Returns False when the data set has no filter table. ds must not be Nothing.
        If Not dt Is Nothing Then Return dt.Rows.Count > 0
    End Function

#End Region

#Region "Add-Querys"

    ''' <summary>
    ''' Fügt für ein Query die entsprechenden Params hinzu und fügt die Query ein
    ''' </summary>
    ''' <param name="firm">Firmenkürzel</param>
    ''' <param name="context">Kontext</param>
    ''' <param name="method">Methode</param>
    ''' <param name="transId">eineindeutiger Transaktionscode</param>
    ''' <param name="params">Parameterdef. für dieses Query, darf nicht leer sein!</param>
    ''' <returns>Index des eingefügten Query<para></para>Bei einem Fehler wird -1 zurückgegeben!</returns>
    ''' <remarks></remarks>
    Public Function AddQuery(ByVal firm As String, ByVal context As String, ByVal method As String, ByVal transId As String, ByRef params As DataSet) As Integer
        Dim retVal As Integer = -1
        ' Without RES in Direction, nothing is added, -1 is returned, and params is left
        ' untouched.
        If (Me.Direction And DirectionEnum.RES) > 0 Then
            Dim dr As TableDefs.QUERYRow
            Dim vConst As TableColumns.QUERY

            ' The new query's index is the row count before the insert, for example 2 when two
            ' queries already exist. Row n of the QUERY table and item n added through AddItem
            ' belong together. The row insert and AddItem must therefore stay paired and in
            ' this order.
            retVal = _dtQuery.Rows.Count
            ' The array order must match the QUERY column order from TableFactory: firm,
            ' context, method, transaction id.
            _dtQuery.Rows.Add(New Object() {firm, context, method, transId})

            ' Neues Query zufügen
            If params Is Nothing Then params = New DataSet With {.CaseSensitive = True}
            ' params is ByRef, so a caller that passed Nothing gets back the new
            ' case-sensitive data set that was added.
            Me.AddItem(params)

        End If
        Return retVal
    End Function

#End Region

#Region "Server-Params"

    Public Function AddServerParam(ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object) As DataTable
        ' Current may be -1, in which case the index overload returns Nothing.
        Return AddServerParam(Current, paramName, paramType, paramValue)
    End Function

    Public Function AddServerParam(ByVal index As Integer, ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object) As DataTable
        ' Returns Nothing for an index outside 0 to Count - 1, which includes the -1 passed on
        ' when no query is current. It also returns Nothing when Direction lacks REQ.
        If index < 0 OrElse index >= Me.Count OrElse (Direction And DirectionEnum.REQ) <= 0 Then Return Nothing
        Return AddServerParam(Me(index), paramName, paramType, paramValue)
    End Function

    ''' <summary>
    ''' All server parameters of a query share one row in the PARAMS table. Each parameter is a
    ''' column, and its value sits in row 0. Setting a name again overwrites the earlier value.
    ''' </summary>
    Public Shared Function AddServerParam(ByRef dsTo As DataSet, ByVal paramName As String, ByVal paramType As Type, ByVal paramValue As Object) As DataTable
        If dsTo Is Nothing Then dsTo = New DataSet
        Dim dt As DataTable
        dt = dsTo.Tables(CN_PARAMS)
        ' The table is created plain rather than through TableFactory, because its columns
        ' come from the parameter names as they are added.
        If dt Is Nothing Then
            dt = New DataTable
            dt.TableName = CN_PARAMS
            dsTo.Tables.Add(dt)
        End If
        If Not dt.Columns.Contains(paramName) Then
            dt.Columns.Add(New DataColumn(paramName, paramType))
        End If
        ' Types are compared by identity. A parameter first added as Integer and later as Long
        ' throws, and so does a derived type.
        If dt.Columns(paramName).DataType IsNot paramType Then
            Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
        End If
        ' The single row is created on the first parameter.
        If dt.Rows.Count = 0 Then dt.Rows.Add(dt.NewRow)
        ' The value must be convertible to the column type, otherwise the DataRow assignment
        ' throws.
        dt.Rows(0).Item(paramName) = paramValue
        Return dt
    End Function

#End Region

End Class
