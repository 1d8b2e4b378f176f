Imports PatConstants

Public MustInherit Class DataFacade

  ''' <summary>
  ''' Resource für Fehlermeldungen etc.
  ''' </summary>
  Protected Shared _locRM As New System.Resources.ResourceManager("Lib02.DataFacade_", GetType(DataFacade).Assembly)

  Dim _direction As enumDirection
  ''' <summary>
  ''' Keeps one DOCUMENTCONTENTS row per item index, with the item's DataSet stored whole in
  ''' COLDOCCONTENT instead of as prefixed tables in _ds.
  ''' </summary>
  Private Class SeparatedDataCollection

    Private ReadOnly _ds As DataSet
    Private ReadOnly _dtDocumentContents As DataTable
    ' Wir speichern nur das letzte hier; die anderen packen wir in DS.DocumentContents
    Private ReadOnly _rowCollection As New System.Collections.Generic.Dictionary(Of Integer, DataRow)

    Public Sub New(ds As DataSet)
      _ds = ds
      ' If the DataSet has no DOCUMENTCONTENTS table, a detached one is created. It is attached
      ' to _ds only by the first Push.
      Dim dt = ds.Tables("DOCUMENTCONTENTS")
      If dt Is Nothing Then dt = New TableDefs.DOCUMENTCONTENTSDataTable()
      _dtDocumentContents = dt

      ' DataContent aufbauen, wenn DS passiv
      For Each dr As DataRow In _dtDocumentContents.Rows
        ' Rows without an index are filed under 0. When two rows share an index, the later row
        ' replaces the earlier one in the dictionary.
        _rowCollection(DataFacade.ColValue(dr, "COLDOCIDX", 0)) = dr
      Next

    End Sub

    Public Function Pop(index As Integer) As DataSet
      Dim dr As DataRow = Nothing

      If _rowCollection.TryGetValue(index, dr) Then
        Dim o = DataFacade.ColValue(dr, "COLDOCCONTENT", Nothing, DataRowVersion.Current)

        ' Stored content is either a DataSet or raw bytes. Bytes are turned into a DataSet
        ' through CreateDocumentContent.
        Dim res As DataSet = CType(If(TypeOf o Is Byte(), TableDefs.DOCUMENTCONTENTSDataTable.CreateDocumentContent(CType(o, Byte())), o), DataSet)

        ' Clears the cell so that the caller owns the returned DataSet.
        dr("COLDOCCONTENT") = Nothing
        Return res
      End If

      Return Nothing
    End Function

    Public Sub Push(index As Integer, ds As DataSet)
      Dim dr As DataRow = Nothing

      ' Check Dataset type
      Dim t = ds.GetType

      ' Standard-Typen bleiben
      Dim isLibType As Boolean = t.Assembly Is GetType(DataFacade).Assembly
      ' Plain DataSets and types from this assembly are stored as they are.
      Dim isPlainDataSet As Boolean = GetType(DataSet) Is t

      If Not isPlainDataSet AndAlso Not isLibType Then
        ' unbekannte Typen werden kopiert
        Dim ds1 As New DataSet
        ' Any other DataSet type has its tables and relations moved into a plain DataSet with
        ' unchanged names. The lambda ignores the index.
        ds = DataFacade.CollectData(ds1, ds, 0, Function(currentName As String, currentIndex As Integer) currentName)
      End If

      If _rowCollection.TryGetValue(index, dr) Then
        ' Falls DS hier aktiv, trotzdem in _ds.DocumentContents zwischenspeichern
        dr("COLDOCCONTENT") = ds
      Else
        ' The value array follows the table's column order: index first, then content.
        ' AcceptChanges is passed, so the new row is Unchanged.
        _rowCollection(index) = _dtDocumentContents.LoadDataRow(New Object() {index, ds}, True)
        ' Attaches the table created in the constructor only once, on the first new row.
        If _dtDocumentContents.DataSet Is Nothing Then
          _ds.Tables.Add(_dtDocumentContents)
        End If
      End If


    End Sub

    Private hash As New Hashtable

  End Class

  ''' <summary>
  ''' Flags enum, so inout = in Or out = 3. The add methods test only the out bit.
  ''' </summary>
  <Flags>
  Protected Enum enumDirection
    [in] = 1
    out = 2
    [inout] = [in] Or out
  End Enum

  Public Enum enumUsage
    client
    server
  End Enum

  Protected _rr As ReqRes
  Protected _ds As System.Data.DataSet
  Dim _current As Integer = -1
  Dim _items As New List(Of DataSet)
  Dim _sdc As DataFacade.SeparatedDataCollection
  Dim _ci As Globalization.CultureInfo


  Protected Sub New(rr As ReqRes)
    _rr = rr
    ' A new facade is write-only (out) and starts with an empty _ds.
    _direction = enumDirection.out
    _ds = New DataSet With {
      .CaseSensitive = True
    }
    _sdc = New DataFacade.SeparatedDataCollection(_ds)
    InitClass()
  End Sub

  ''' <summary>
  ''' altes Interface; nur noch für Übergangszeit zur Fertigstellung der RR-Implementierung!!
  ''' </summary>
  ''' <param name="rr"></param>
  ''' <remarks></remarks>
  Protected Sub New(rr As ReqRes, iData As DataSet, [readOnly] As Boolean)
    _rr = rr
    If iData Is Nothing Then
      _ds = New DataSet With {
        .CaseSensitive = True
      }
    Else
      _ds = iData
      ' CaseSensitive governs string comparison in the Select filters used below, such as the
      ' duplicate check in AddDocInfo.
      iData.CaseSensitive = True
    End If
    ' Created on iData, so DOCUMENTCONTENTS rows that iData already holds can be popped later.
    _sdc = New DataFacade.SeparatedDataCollection(_ds)
    ' readOnly gives in, which blocks AddDocInfo, AddTargetInfo and AddClientParam by index.
    ' Otherwise inout.
    _direction = If([readOnly], enumDirection.[in], enumDirection.inout)
    InitClass()
    ' ArrayList vorbelegen
    For k As Integer = 0 To Count - 1
      ' InitClass has already run, so Count is valid. Every item starts as Nothing and is pulled
      ' from iData on demand.
      _items.Add(Nothing)
    Next
  End Sub

  Public Overridable Property CultureInfo As Globalization.CultureInfo
    Get
      Return _ci
    End Get
    Set(value As Globalization.CultureInfo)
      _ci = value
    End Set
  End Property

  Property Current As Integer
    Get
      Return _current
    End Get
    Set(value As Integer)
      ' Any value outside 0 to Count - 1 resets Current to -1. All overloads without an index
      ' then return Nothing, 0 or False.
      If value >= 0 AndAlso value < Count Then
        _current = value
      Else
        _current = - 1
      End If
    End Set
  End Property

  Protected ReadOnly Property Direction As enumDirection
    Get
      Return _direction
    End Get
  End Property

  Protected MustOverride Sub InitClass()

  Public MustOverride ReadOnly Property Count As Integer

  ''' <summary>
  ''' Name des veranlassenden Users
  ''' </summary>
  Public ReadOnly Property DocInfoContext(DocInfoType As enumDocInfoType) As String
    Get
      If Current > - 1 Then
        Return DocInfoContext(Current, DocInfoType)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Name des veranlassenden Users
  ''' </summary>
  Public ReadOnly Property DocInfoContext(index As Integer, DocInfoType As enumDocInfoType) As String
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return Nothing
      End If
      ' The filter is built from the enum's integer value, for example "DOCINFOTYPE=2". When
      ' several rows match, only the first one is used.
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing AndAlso drx.Length > 0 Then
        ' CStr of the ColValue result gives "" when the column holds DBNull, but Nothing when no
        ' DOCINFO row matches.
        Return CStr(DataFacade.ColValue(drx(0), "CONTEXT"))
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoTransID(index As Integer, DocInfoType As enumDocInfoType) As String
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return Nothing
      End If
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing AndAlso drx.Length > 0 Then
        Return CStr(DataFacade.ColValue(drx(0), "TRANSID"))
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoTransID(DocInfoType As enumDocInfoType) As String
    Get
      If Current > - 1 Then
        Return DocInfoTransID(Current, DocInfoType)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoGroupIndex(DocInfoType As enumDocInfoType) As Integer
    Get
      If Current > - 1 Then
        Return DocInfoGroupIndex(Current, DocInfoType)
      Else
        Return 0
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoGroupIndex(index As Integer, DocInfoType As enumDocInfoType) As Integer
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return 0
      End If
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing AndAlso drx.Length > 0 Then
        Return CInt(DataFacade.ColValue(drx(0), "VIEWGRPIDX"))
      Else
        Return 0
      End If

    End Get
  End Property

  Public ReadOnly Property DocInfoFirm(DocInfoType As enumDocInfoType) As String
    Get
      If Current > - 1 Then
        Return DocInfoFirm(Current, DocInfoType)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoFirm(index As Integer, DocInfoType As enumDocInfoType) As String
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return Nothing
      End If
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing AndAlso drx.Length > 0 Then
        Return CStr(DataFacade.ColValue(drx(0), "FIRM"))
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoPKey(DocInfoType As enumDocInfoType) As String
    Get
      If Current > - 1 Then
        Return DocInfoPKey(Current, DocInfoType)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoPKey(index As Integer, DocInfoType As enumDocInfoType) As String
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return Nothing
      End If
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing AndAlso drx.Length > 0 Then
        Return CStr(DataFacade.ColValue(drx(0), "REFPKEY"))
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoExists As Boolean
    Get
      Dim dt = Table(Current, "DOCINFO")
      If dt Is Nothing Then
        Return False
      Else
        Return dt.Rows.Count > 0
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoExists(DocInfoType As enumDocInfoType) As Boolean
    Get
      If Current > - 1 Then
        Return DocInfoExists(Current, DocInfoType)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property DocInfoExists(index As Integer, DocInfoType As enumDocInfoType) As Boolean
    Get
      Dim dt = Table(index, "DOCINFO")
      If dt Is Nothing Then
        Return Nothing
      End If
      Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
      If drx IsNot Nothing Then
        Return drx.Length > 0
      Else
        Return False
      End If
    End Get
  End Property

  Public Overloads Shared Function GetDocInfoContext(ds As DataSet, DocInfoType As enumDocInfoType) As String
    Return GetDocInfo(ds, DocInfoType, "CONTEXT")
  End Function

  Public Overloads Shared Function GetDocInfoPKey(ds As DataSet, DocInfoType As enumDocInfoType) As String
    Return GetDocInfo(ds, DocInfoType, "REFPKEY")
  End Function

  Public Overloads Shared Function GetDocInfoFirm(ds As DataSet, DocInfoType As enumDocInfoType) As String
    Return GetDocInfo(ds, DocInfoType, "FIRM")
  End Function

  Private Overloads Shared Function GetDocInfo(ds As DataSet, DocInfoType As enumDocInfoType, colName As String) As String
    Dim dt = ds.Tables("DOCINFO")
    If dt Is Nothing Then
      Return Nothing
    End If
    Dim drx = dt.Select("DOCINFOTYPE=" & CInt(DocInfoType))
    If drx IsNot Nothing AndAlso drx.Length > 0 Then
      Return CStr(DataFacade.ColValue(drx(0), colName))
    Else
      Return Nothing
    End If

  End Function

  Public ReadOnly Property DocParamExists As Boolean
    Get
      Dim dt = Table(Current, "DOCPARAMS")
      If dt Is Nothing Then
        Return False
      Else
        Return dt.Rows.Count > 0
      End If
    End Get
  End Property

  Public ReadOnly Property DocParams As String()
    Get
      If Current > - 1 AndAlso DocParamExists Then
        Dim dt = Table(Current, "DOCPARAMS")
        ' Parameter names are the column names of DOCPARAMS. The result is Nothing when there is
        ' no current item or the table has no row.
        Return (From col As DataColumn In dt.Columns).Select(Function(col As DataColumn) col.ColumnName).ToArray()
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public Overloads Function AddDocParam(paramName As String, paramType As Type, paramValue As Object) As DataTable

    If Current > - 1 Then
      Return AddDocParam(Me(Current), paramName, paramType, paramValue)
    Else
      Return Nothing
    End If

  End Function

  ''' <summary>
  ''' DOCPARAMS is a single-row table with one column per parameter. Adding a parameter again
  ''' overwrites its value. A dsTo of Nothing is replaced by a new DataSet that the caller
  ''' receives through ByRef.
  ''' </summary>
  Public Overloads Shared Function AddDocParam(ByRef dsTo As DataSet, paramName As String, paramType As Type, paramValue As Object) As DataTable

    If dsTo Is Nothing Then
      dsTo = New DataSet
    End If
    Dim dt = dsTo.Tables("DOCPARAMS")
    If dt Is Nothing Then
      dt = New DataTable()
      dt.TableName = "DOCPARAMS"
      dsTo.Tables.Add(dt)
    End If
    If Not dt.Columns.Contains(paramName) Then
      dt.Columns.Add(New DataColumn(paramName, paramType))
    End If
    ' A name already defined with a different type throws instead of converting the value.
    If Not dt.Columns(paramName).DataType Is paramType Then
      Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
    End If
    If dt.Rows.Count = 0 Then
      dt.Rows.Add(dt.NewRow)
    End If
    dt.Rows(0).Item(paramName) = paramValue

    Return dt
  End Function

  Public Overloads Function GetDocParam(paramName As String) As Object

    If Current > - 1 Then
      Return GetDocParam(Me(Current), paramName)
    Else
      Return Nothing
    End If

  End Function

  Public Overloads Shared Function GetDocParam(dsTo As DataSet, paramName As String) As Object

    Dim res As Object = Nothing
    If dsTo IsNot Nothing AndAlso dsTo.Tables.Contains("DOCPARAMS") Then
      If dsTo.Tables("DOCPARAMS").Rows.Count > 0 Then
        res = DataFacade.ColValue(dsTo.Tables("DOCPARAMS"), 0, paramName)
      End If
    End If
    Return res
  End Function

  ''' <summary>
  ''' Returns name to value pairs from row 0 of DOCPARAMS. The Hashtable is empty when the table
  ''' or its row is missing.
  ''' </summary>
  Public Overloads Shared Function GetDocParams(dsTo As DataSet) As Hashtable
    Dim hash = New Hashtable
    If dsTo IsNot Nothing AndAlso dsTo.Tables.Contains("DOCPARAMS") Then
      If dsTo.Tables("DOCPARAMS").Rows.Count > 0 Then
        For Each dcol As DataColumn In dsTo.Tables("DOCPARAMS").Columns
          hash(dcol.ColumnName) = DataFacade.ColValue(dsTo.Tables("DOCPARAMS"), 0, dcol.ColumnName)
        Next
      End If
    End If
    Return hash
  End Function

  Public ReadOnly Property FieldInfoExists As Boolean
    Get
      If Current > - 1 Then
        Return FieldInfoExists(Current)
      Else
        Return False
      End If
    End Get
  End Property

  Public ReadOnly Property FieldInfoExists(index As Integer) As Boolean
    Get
      Dim dt = Table(index, "FIELDINFOREQUEST")
      If dt IsNot Nothing Then
        Return dt.Rows.Count > 0
      Else
        Return False
      End If
    End Get
  End Property

  Protected Shared ReadOnly Property Prefix(index As Integer) As String
    Get
      ' Index 12 gives "12_". IndexedName then turns "DOCINFO" into "12_DOCINFO".
      Return CStr(index) & "_"
    End Get
  End Property

  ''' <summary>
  ''' True when dtMaster is dtSlave or can be reached by walking up the parent relations of
  ''' dtSlave.
  ''' </summary>
  Private ReadOnly Property Related(dtMaster As DataTable, dtSlave As DataTable) As Boolean
    Get
      If dtMaster Is dtSlave Then
        Return True
      End If
      If dtMaster IsNot Nothing AndAlso dtSlave IsNot Nothing Then

        For Each dr As DataRelation In dtSlave.ParentRelations
          If Related(dtMaster, dr.ParentTable) Then
            Return True
          End If
        Next
      End If
      Return False
    End Get
  End Property

  Private ReadOnly Property Related(rowMaster As DataRow, rowSlave As DataRow) As Boolean
    Get
      If rowMaster Is rowSlave Then
        Return True
      End If
      If rowMaster IsNot Nothing AndAlso rowSlave IsNot Nothing Then

        ' Follows each parent row. A missing parent row ends that branch with False.
        For Each dr As DataRelation In rowSlave.Table.ParentRelations
          If Related(rowMaster, rowSlave.GetParentRow(dr)) Then
            Return True
          End If
        Next
      End If
      Return False
    End Get
  End Property

  ''' <summary>
  ''' Das DataSet zusammenstellen
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  <Obsolete("Use Result(enumDataRepresentationMode) instead.", True)>
  Public ReadOnly Property Result As DataSet
    Get
      ' Marked obsolete with error set to True, so any use of this overload fails to compile.
      Return Result(enumDataRepresentationMode.Default)
    End Get
  End Property

  ''' <summary>
  ''' Default mode weaves each extracted item back into _ds under a "k_" prefix. Any other mode
  ''' stores each item as a separate DataSet in a DOCUMENTCONTENTS row. Items not yet extracted
  ''' are already in _ds and are left untouched.
  ''' </summary>
  Public ReadOnly Property Result([dataRepresentationMode] As enumDataRepresentationMode) As DataSet
    Get
      If _items.Count > 0 Then
        If dataRepresentationMode = enumDataRepresentationMode.Default Then

          ' 1. Classic..Aufbereitete Daten einspielen..ziemlich rechenzeitaufwendig
          For k As Integer = 0 To _items.Count - 1
            Dim dsx = _items(k)
            If dsx IsNot Nothing Then
              ' The slot is cleared before the tables move because ownership passes to _ds. A
              ' later Item call extracts the item again.
              _items(k) = Nothing
              ' Items einweben
              DataFacade.CollectData(_ds, dsx, k, AddressOf IndexedName)
            End If
          Next
        Else
          ' 2. Daten bleiben getrennt; kommen nur im Document-Table
          For k As Integer = 0 To _items.Count - 1
            Dim dsx = _items(k)
            If dsx IsNot Nothing Then
              ' Same handover as above, but the DataSet is stored whole in the DOCUMENTCONTENTS
              ' row instead of being split into prefixed tables.
              _items(k) = Nothing
              ' Items einweben
              _sdc.Push(k, dsx)
            End If
          Next
        End If
      End If
      Return _ds
    End Get
  End Property

  Public ReadOnly Property Table(tableName As String) As DataTable
    Get
      If Current > -1 Then
        Return Table(Current, tableName)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Returns Nothing for an index outside 0 to Count - 1, so every Table and DocInfo lookup built
  ''' on it also returns Nothing.
  ''' </summary>
  Default Protected ReadOnly Property Item(index As Integer) As DataSet
    Get
      If index >= 0 AndAlso index < Count Then
        ExtractData(index)
        Return _items(index)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Reading a table goes through Item and therefore through ExtractData. The first read for an
  ''' index takes that item's tables out of _ds.
  ''' </summary>
  Public ReadOnly Property Table(index As Integer, tableName As String) As DataTable
    Get
      Dim dso = Me(index)
      If dso IsNot Nothing Then
        Return dso.Tables(tableName)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Context des aufrufenden Firmen-Users
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TargetInfoContext As String
    Get
      If Current > - 1 Then
        Return TargetInfoContext(Current)
      Else
        Return Nothing
      End If
    End Get
  End Property

  ''' <summary>
  ''' Context des aufrufenden Firmen-Users
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TargetInfoContext(index As Integer) As String
    Get
      Return CStr(DataFacade.ColValue(Table(index, "TARGETINFO"), 0, "CONTEXT"))
    End Get
  End Property

  Public ReadOnly Property TargetInfoExists As Boolean
    Get
      If Current > - 1 Then
        Return TargetInfoExists(Current)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property TargetInfoExists(index As Integer) As Boolean
    Get
      Dim dt = Table(index, "TARGETINFO")
      If dt IsNot Nothing Then
        Return dt.Rows.Count > 0
      Else
        Return False
      End If
    End Get
  End Property

  Public ReadOnly Property TargetInfoFirm As String
    Get
      If Current > - 1 Then
        Return TargetInfoFirm(Current)
      Else
        Return Nothing
      End If
    End Get
  End Property

  Public ReadOnly Property TargetInfoFirm(index As Integer) As String
    Get
      Return CStr(DataFacade.ColValue(Table(index, "TARGETINFO"), 0, "FIRM"))
    End Get
  End Property

  Protected Sub AddItem(item As System.Data.DataSet)
    ' Sets the field directly, so the new item becomes Current without the range check in the
    ' Current setter.
    _current = _items.Count
    _items.Add(item)
  End Sub

  ''' <summary>
  ''' Wenn dbValue DBvull ist, insteadOfDBNull zurückgeben. Sonst dbValue
  ''' </summary>
  ''' <param name="dbValue"></param>
  ''' <param name="insteadOfDBNull"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overloads Shared Function NVL(dbValue As Object, Optional insteadOfDBNull As Object = Nothing) As Object
    ' Only DBNull.Value is replaced. Nothing passes through unchanged.
    If dbValue Is DBNull.Value Then
      Return insteadOfDBNull
    Else
      Return dbValue
    End If
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert mit gezielten Defaults
  ''' </summary>
  ''' <param name="dt">Tabelle mit Daten</param>
  ''' <param name="rowIndex">Index der Datenzeile</param>
  ''' <param name="columnName">Name der Spalte</param>
  ''' <param name="insteadOfDBNull">Nothing: Spaltendatentypspezifischer Default; Expression: Allgemeingültiger Default</param>
  ''' <returns>Spaltenspezifischer Default, wenn
  ''' -Tabelle nicht vorhanden
  ''' -Index der Zeile ungültig
  ''' -Name der Spalte ungültig
  ''' -den Wert in der DB bei Nothing oder
  ''' -den Wert insteadOfDBNull
  ''' </returns>
  ''' <remarks>
  ''' Bei insteadOfDBNull = Nothing wird je nach DB-Typ der Defaultwert zurückgegeben. Maßgeblich sind hierbei 
  ''' nur die Basisdatentypen wie String, bool, numerische Werte und DateTime
  ''' </remarks>
  Public Overloads Shared Function ColValue(dt As DataTable, rowIndex As Integer, columnName As String, Optional insteadOfDBNull As Object = Nothing, Optional version As DataRowVersion = DataRowVersion.Current) As Object
    If dt IsNot Nothing AndAlso rowIndex >= 0 AndAlso rowIndex < dt.Rows.Count Then
      Return DataFacade.ColValue(dt.Rows(rowIndex), columnName, insteadOfDBNull, version)
    End If
    Return insteadOfDBNull
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert mit gezielten Defaults
  ''' </summary>
  ''' <param name="dt">Tabelle mit Daten</param>
  ''' <param name="rowIndex">Index der Datenzeile</param>
  ''' <param name="columnIndex">Index der Spalte</param>
  ''' <param name="insteadOfDBNull">Nothing: Spaltendatentypspezifischer Default; Expression: Allgemeingültiger Default</param>
  ''' <returns>Spaltenspezifischer Default, wenn
  ''' -Tabelle nicht vorhanden
  ''' -Index der Zeile ungültig
  ''' -Index der Spalte ungültig
  ''' -den Wert in der DB bei Nothing oder
  ''' -den Wert insteadOfDBNull
  ''' </returns>
  ''' <remarks>
  ''' Bei insteadOfDBNull = Nothing wird je nach DB-Typ der Defaultwert zurückgegeben. Maßgeblich sind hierbei 
  ''' nur die Basisdatentypen wie String, bool, numerische Werte und DateTime
  ''' </remarks>
  Public Overloads Shared Function ColValue(dt As DataTable, rowIndex As Integer, columnIndex As Integer, Optional insteadOfDBNull As Object = Nothing, Optional version As DataRowVersion = DataRowVersion.Current) As Object
    If dt IsNot Nothing AndAlso rowIndex >= 0 AndAlso rowIndex < dt.Rows.Count Then
      Return DataFacade.ColValue(dt.Rows(rowIndex), columnIndex, insteadOfDBNull, version)
    End If
    Return insteadOfDBNull
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert mit gezielten Defaults
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="columnName">Spaltenname</param>
  ''' <param name="insteadOfDBNull">Nothing: Spaltendatentypspezifischer Default; Expression: Allgemeingültiger Default</param>
  ''' <returns>Spaltenspezifischer Default, wenn
  ''' -Zeile nicht vorhanden
  ''' -Spaltenname ungültig
  ''' -den Wert in der DB bei Nothing oder
  ''' -den Wert insteadOfDBNull
  ''' </returns>
  ''' <remarks>
  ''' Bei insteadOfDBNull = Nothing wird je nach DB-Typ der Defaultwert zurückgegeben. Maßgeblich sind hierbei 
  ''' nur die Basisdatentypen wie String, bool, numerische Werte und DateTime
  ''' </remarks>
  Public Overloads Shared Function ColValue(r As DataRow, columnName As String, Optional insteadOfDBNull As Object = Nothing, Optional version As DataRowVersion = DataRowVersion.Current) As Object
    ' A missing row, or a column name the table does not have, returns insteadOfDBNull as is.
    ' When that argument is omitted, the result is Nothing, not a type default.
    If r IsNot Nothing Then
      Return DataFacade.ColValue(r, r.Table.Columns(columnName), insteadOfDBNull, version)
    End If
    Return insteadOfDBNull
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert mit gezielten Defaults
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="columnIndex">Spaltenindex</param>
  ''' <param name="insteadOfDBNull">Nothing: Spaltendatentypspezifischer Default; Expression: Allgemeingültiger Default</param>
  ''' <returns>Spaltenspezifischer Default, wenn
  ''' -Zeile nicht vorhanden
  ''' -Spaltenindex ungültig
  ''' -den Wert in der DB bei Nothing oder
  ''' -den Wert insteadOfDBNull
  ''' </returns>
  ''' <remarks>
  ''' Bei insteadOfDBNull = Nothing wird je nach DB-Typ der Defaultwert zurückgegeben. Maßgeblich sind hierbei 
  ''' nur die Basisdatentypen wie String, bool, numerische Werte und DateTime
  ''' </remarks>
  Public Overloads Shared Function ColValue(r As DataRow, columnIndex As Integer, Optional insteadOfDBNull As Object = Nothing, Optional version As DataRowVersion = DataRowVersion.Current) As Object
    If r IsNot Nothing AndAlso columnIndex >= 0 AndAlso columnIndex < r.Table.Columns.Count Then
      Return DataFacade.ColValue(r, r.Table.Columns(columnIndex), insteadOfDBNull, version)
    End If
    Return insteadOfDBNull
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert mit gezielten Defaults
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="column">Spaltendesriptor</param>
  ''' <param name="insteadOfDBNull">Nothing: Spaltendatentypspezifischer Default; Expression: Allgemeingültiger Default</param>
  ''' <returns>Spaltenspezifischer Default, wenn
  ''' -Zeile nicht vorhanden
  ''' -Spaltenindex ungültig
  ''' -den Wert in der DB bei Nothing oder
  ''' -den Wert insteadOfDBNull
  ''' </returns>
  ''' <remarks>
  ''' Bei insteadOfDBNull = Nothing wird je nach DB-Typ der Defaultwert zurückgegeben. Maßgeblich sind hierbei 
  ''' nur die Basisdatentypen wie String, bool, numerische Werte und DateTime
  ''' </remarks>
  Public Overloads Shared Function ColValue(r As DataRow, column As DataColumn, Optional insteadOfDBNull As Object = Nothing, Optional version As DataRowVersion = DataRowVersion.Current) As Object
    ' When an existing column holds DBNull and no default is given, a default for the column
    ' type is returned. String gives "", DateTime gives MinValue, Boolean gives False, and Char
    ' gives NullChar.
    If r IsNot Nothing AndAlso column IsNot Nothing Then
      If r.IsNull(column, version) Then
        If insteadOfDBNull Is Nothing Then
          If column.DataType.Equals(GetType(String)) Then
            Return ""
          ElseIf column.DataType.Equals(GetType(DateTime)) Then
            Return DateTime.MinValue
          ElseIf column.DataType.Equals(GetType(Boolean)) Then
            Return False
          ElseIf column.DataType.Equals(GetType(Char)) Then
            Return ControlChars.NullChar
          ElseIf column.DataType.IsPrimitive Then
            ' Other primitive types get a boxed Integer 0, not a value of the column type. A
            ' Double column therefore yields Integer 0.
            Return 0
          Else
            ' Non-primitive types get their default from a one-element array. Decimal gives 0D
            ' and reference types give Nothing.
            Dim oa As Array = System.Array.CreateInstance(column.DataType, 1)
            oa(0) = Nothing
            Return oa(0)
          End If
        Else
          Return insteadOfDBNull
        End If
      Else
        Return r(column, version)
      End If
    Else
      Return insteadOfDBNull
    End If
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert als String zur Verwendung als Filterparameter z.B. Select
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="col">Spaltenname</param>
  ''' <returns>Ausgabeformatierter Value entsprechend Datentyp (z.B. String("'") für Strings
  ''' </returns>
  ''' <remarks>
  ''' </remarks>
  Public Shared Function ColValueForFilterExpression(r As DataRow, col As String) As String
    Return DataFacade.ColValueForFilterExpression(r, r.Table.Columns(col))
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert als String zur Verwendung als Filterparameter z.B. Select
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="col">Spaltenindex</param>
  ''' <returns>Ausgabeformatierter Value entsprechend Datentyp (z.B. String("'") für Strings
  ''' </returns>
  ''' <remarks>
  ''' </remarks>
  Public Shared Function ColValueForFilterExpression(r As DataRow, col As Integer) As String
    Return DataFacade.ColValueForFilterExpression(r, r.Table.Columns(col))
  End Function

  ''' <summary>
  ''' Liefert Spaltenwert als String zur Verwendung als Filterparameter z.B. Select
  ''' </summary>
  ''' <param name="r">Zeile mit Daten</param>
  ''' <param name="col">Spaltendesriptor</param>
  ''' <returns>Ausgabeformatierter Value entsprechend Datentyp (z.B. String("'") für Strings
  ''' </returns>
  ''' <remarks>
  ''' </remarks>
  Public Shared Function ColValueForFilterExpression(r As DataRow, col As DataColumn) As String
    ' Strings come back quoted with apostrophes doubled. DateTime values come back between #
    ' delimiters in an invariant format. All other types give Nothing.
    If col.DataType.Equals(GetType(String)) Then
      Return "'" & Replace(CStr(DataFacade.ColValue(r, col)), "'", "''") & "'"
    ElseIf col.DataType.Equals(GetType(DateTime)) Then
      Return "#" & CDate(DataFacade.ColValue(r, col)).ToString("yyyy-MM-ddTHH:mm:ss.fffffff", System.Globalization.CultureInfo.InvariantCulture) & "#"
    Else
      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' Gibt den Autoincrement-Key einer Tabelle zurück.
  ''' Hinweise:
  ''' 1) In WinFo gibt es max. eine Tabelle + den Schlüssel !!
  ''' 2) Als EP muss geslected werden..
  ''' </summary>
  ''' <param name="dt"></param>
  ''' <returns>Spalte des key-Felds oder Nothing, wenn nicht existent</returns>
  ''' <remarks>
  ''' </remarks>
  Public Overloads Shared Function GetKeyColumn(dt As DataTable) As DataColumn

    ' Returns the first column whose ColFunction extended property is "KEY". dt must not be
    ' Nothing.
    For Each dc As DataColumn In dt.Columns
      If dc.ExtendedProperties.ContainsKey("ColFunction") Then
        If dc.ExtendedProperties("ColFunction") = "KEY" Then
          Return dc
        End If
      End If
    Next
    Return Nothing
  End Function

  Public Overloads Function AddDocInfo(DocInfoType As enumDocInfoType, TransID As String, Optional viewGrpIdx As Integer = 0) As DataTable
    If Current > - 1 Then
      ' This overload fills firm, context and refPKey with "" and goes straight to the shared
      ' method on the current item.
      Return DataFacade.AddDocInfo(DocInfoType, Me(Current), TransID, "", "", "", viewGrpIdx)
    Else
      Return Nothing
    End If
  End Function


  Public Overloads Function AddDocInfo(DocInfoType As enumDocInfoType, firm As String, context As String, refPKey As String, Optional viewGrpIdx As Integer = 0) As DataTable
    If Current > - 1 Then
      Return AddDocInfo(DocInfoType, Current, firm, context, refPKey, viewGrpIdx)
    Else
      Return Nothing
    End If
  End Function

  Public Overloads Function AddDocInfo(DocInfoType As enumDocInfoType, index As Integer, firm As String, context As String, refPKey As String, viewGrpIdx As Integer) As DataTable
    ' Writes happen only when the out bit is set. A facade built as readOnly (direction in)
    ' returns Nothing here.
    If (CInt(Direction) And enumDirection.out) > 0 Then
      Return DataFacade.AddDocInfo(DocInfoType, Me(index), firm, context, refPKey, viewGrpIdx)
    Else
      Return Nothing
    End If
  End Function


  Public Overloads Shared Function AddDocInfo(DocInfoType As enumDocInfoType, ByRef dsTo As DataSet, firm As String, context As String, refPKey As String, Optional viewGrpIdx As Integer = 0) As DataTable
    Return AddDocInfo(DocInfoType, dsTo, "", firm, context, refPKey, viewGrpIdx)
  End Function

  Public Overloads Shared Function AddDocInfo(DocInfoType As enumDocInfoType, ByRef dsTo As DataSet, TransID As String, firm As String, context As String, refPKey As String, Optional viewGrpIdx As Integer = 0) As DataTable

    If dsTo Is Nothing Then
      dsTo = New DataSet
    End If
    Dim dt As DataTable = Nothing
    dt = dsTo.Tables("DOCINFO")
    If dt Is Nothing Then
      dt = TableFactory.CreateTable("DOCINFO")
      dsTo.Tables.Add(dt)
    End If
    Dim dr As TableDefs.DOCINFORow = Nothing
    ' A row is added only if no row has the same six values. refPKey Nothing is compared as ''.
    ' Apostrophes are doubled for the filter syntax, so O'Neil becomes 'O''Neil'.
    If dt.Select("FIRM='" & Replace(firm, "'", "''") & "' AND CONTEXT='" & Replace(context, "'", "''") & "' AND REFPKEY='" & If(refPKey Is Nothing, "", refPKey.Replace("'", "''")) & "' AND VIEWGRPIDX='" & viewGrpIdx & "' AND TRANSID='" & Replace(TransID, "'", "''") & "' AND DocInfoType='" & CInt(DocInfoType) & "'").Length = 0 Then
      ' The value order firm, context, refPKey, viewGrpIdx, TransID, DocInfoType must match the
      ' DOCINFO columns created by TableFactory.
      dt.Rows.Add(New Object() {firm, context, refPKey, viewGrpIdx, TransID, DocInfoType})
    End If
    Return dt
  End Function

  Public Overloads Shared Function GetParentDocKey(iFirm As String, context As String, refPKey As String, TransID As String) As String
    ' Plain concatenation with no separator: "F1", "CTX", "7" and "T" give "F1CTX7T".
    Return iFirm & context & refPKey & TransID
  End Function

  Public Overloads Shared Function GetDocInfoKey(DocInfoType As enumDocInfoType, iFirm As String, context As String, refPKey As String, TransID As String) As String
    ' Same as GetParentDocKey with the integer type appended: type 2 gives "F1CTX7T2".
    Return iFirm & context & refPKey & TransID & CInt(DocInfoType)
  End Function

  Public Overloads Function AddTargetInfo(firm As String, context As String) As DataTable
    If Current > - 1 Then
      Return AddTargetInfo(Current, firm, context)
    Else
      Return Nothing
    End If

  End Function

  Public Overloads Function AddTargetInfo(index As Integer, firm As String, context As String) As DataTable
    If (CInt(Direction) And enumDirection.out) > 0 Then
      Return DataFacade.AddTargetInfo(Me(index), firm, context)
    Else
      Return Nothing
    End If

  End Function

  Public Overloads Shared Function AddTargetInfo(ByRef dsTo As DataSet, firm As String, context As String) As DataTable

    If dsTo Is Nothing Then
      dsTo = New DataSet
    End If
    Dim dt As DataTable = Nothing
    dt = dsTo.Tables("TARGETINFO")
    If dt Is Nothing Then
      dt = TableFactory.CreateTable("TARGETINFO")
      dsTo.Tables.Add(dt)
    End If

    Dim dr As TableDefs.TARGETINFORow = Nothing
    ' Rows are always appended. The readers below use row 0, so the first target added is the
    ' one returned.
    dt.Rows.Add(New Object() {firm, context})

    Return dt
  End Function

  Public Overloads Shared Function GetTargetInfoFirm(ds As DataSet) As String
    Dim res As String = Nothing
    If ds.Tables.Contains("TARGETINFO") AndAlso ds.Tables("TARGETINFO").Rows.Count > 0 Then
      res = CStr(DataFacade.ColValue(ds.Tables("TARGETINFO"), 0, "FIRM"))
    End If
    Return res
  End Function

  Public Overloads Shared Function GetTargetInfoContext(ds As DataSet) As String
    Dim res As String = Nothing
    If ds.Tables.Contains("TARGETINFO") AndAlso ds.Tables("TARGETINFO").Rows.Count > 0 Then
      res = CStr(DataFacade.ColValue(ds.Tables("TARGETINFO"), 0, "CONTEXT"))
    End If
    Return res
  End Function

  Public Overloads Shared Function AddCopyIntoFirmInfo(ByRef dsTo As DataSet, tgtFirm As String, tgtUser As String, tgtUserPassword As String, overwrite As Boolean) As DataTable
    If dsTo Is Nothing Then
      dsTo = New DataSet
    End If
    Dim dt As DataTable = dsTo.Tables("COPYINTOFIRM")
    If dt Is Nothing Then
      dt = TableFactory.CreateTable("COPYINTOFIRM")
      dsTo.Tables.Add(dt)
    End If
    Dim dr As TableDefs.COPYINTOFIRMRow = Nothing
    ' The COPYINTOFIRM row stores the result of GetPasswordHash in place of tgtUserPassword.
    Dim pw = Security.SessionSetting.GetPasswordHash(tgtUserPassword)
    dt.Rows.Add(New Object() {tgtFirm, tgtUser, pw, overwrite})

    Return dt
  End Function

  Public Overloads Function AddClientParam(paramName As String, paramType As Type, paramValue As Object) As DataTable

    If Current > - 1 Then
      Return AddClientParam(Current, paramName, paramType, paramValue)
    Else
      Return Nothing
    End If

  End Function

  Public Overloads Function AddClientParam(index As Integer, paramName As String, paramType As Type, paramValue As Object) As DataTable
    If (CInt(Direction) And enumDirection.out) > 0 Then
      Return DataFacade.AddClientParam(Me(index), paramName, paramType, paramValue)
    End If
    Return Nothing
  End Function

  ''' <summary>
  ''' Works like AddDocParam, but on the PARAMS table.
  ''' </summary>
  Public Overloads Shared Function AddClientParam(ByRef dsTo As DataSet, paramName As String, paramType As Type, paramValue As Object) As DataTable

    If dsTo Is Nothing Then
      dsTo = New DataSet
    End If
    Dim dt = dsTo.Tables("PARAMS")
    If dt Is Nothing Then
      dt = New DataTable()
      dt.TableName = "PARAMS"
      dsTo.Tables.Add(dt)
    End If
    If Not dt.Columns.Contains(paramName) Then
      dt.Columns.Add(New DataColumn(paramName, paramType))
    End If
    If Not dt.Columns(paramName).DataType Is paramType Then
      Throw New Exception("Parameter wurde bereits mit abweichendem Datentyp definiert!")
    End If
    If dt.Rows.Count = 0 Then
      dt.Rows.Add(dt.NewRow)
    End If
    dt.Rows(0).Item(paramName) = paramValue

    Return dt
  End Function

  ''' <summary>
  ''' Moves every table of dsSource into dsResult and renames each one through fnIndexedName.
  ''' Relations are taken out first and rebuilt after the tables arrive. dsSource is left without
  ''' tables or relations, and dsResult is returned.
  ''' </summary>
  Private Shared Function CollectData(dsResult As DataSet, dsSource As DataSet, index As Integer, fnIndexedName As Func(Of String, Integer, String)) As DataSet

    ' Relations retten..
    Dim relationArrayList As ArrayList
    Dim idx As Integer
    Dim relation As DataRelation

    If dsSource.Relations.Count > 0 Then
      ' Es können auch Sub-High-Level-Relations vorhanden sein; diese werden aber nicht kopiert, da es eine 
      ' eigene logische Einheit innerhalb der Datatables gibt.; werden somit gleich in das
      ' neue, relationsfreie Dataset eingebaut.
      relationArrayList = New ArrayList(dsSource.Relations)
      For idx = 0 To relationArrayList.Count - 1
        relation = CType(relationArrayList(idx), DataRelation)

        ' Auch normale Constraints rechts...
        If Not relation.ChildKeyConstraint Is Nothing Then
          relation.ChildTable.Constraints.Remove(relation.ChildKeyConstraint)
          ' Weil beim Löschen der letzten Child-Constraint der Parent-Constraint automatisch mit entfernt wird....so kann es zingen, wenn 2. Mal entfernt werden soll.....
          If Not relation.ParentKeyConstraint Is Nothing Then
            If relation.ParentTable.Constraints.CanRemove(relation.ParentKeyConstraint) Then
              relation.ParentTable.Constraints.Remove(relation.ParentKeyConstraint)
            End If
          End If
        End If

        ' The relation has to leave dsSource before its tables can be removed from it.
        dsSource.Relations.Remove(relation)
        ' The copy is kept aside and added only at the end, because its columns must already
        ' belong to tables in dsResult.
        relationArrayList(idx) = DataFacade.DuplicateRelation(relation, fnIndexedName(relation.RelationName, index))
      Next
    Else
      relationArrayList = Nothing

    End If
    ' Alle Member des alten Datasets aufsammeln (mit Table-Objekten)
    Dim al As New ArrayList(dsSource.Tables)

    Dim i As Integer
    Dim dt As DataTable

    For i = 0 To al.Count - 1
      dt = CType(al(i), DataTable)

      ' Change table name
      '
      ' Erfolgt vorerst direkt im DS,da die erzeugenden Individual-Datasets schon
      ' mit Prefix generiert werden
      '
      dsSource.Tables.Remove(dt)
      ' With IndexedName and index 2, "DOCINFO" becomes "2_DOCINFO". With the identity function
      ' used by Push the names stay unchanged.
      dt.TableName = fnIndexedName(dt.TableName, index)
      dsResult.Tables.Add(dt)

    Next

    ' Relations erneuern
    If Not relationArrayList Is Nothing Then
      ' AddRange runs after all tables are in place, since a relation across tables outside
      ' dsResult cannot be added.
      dsResult.Relations.AddRange(CType(relationArrayList.ToArray(GetType(DataRelation)), System.Data.DataRelation()))
    End If
    Return dsResult

  End Function

  Protected Shared Function IndexedName(iName As String, iIndex As Integer) As String
    Return Prefix(iIndex) & iName
  End Function

  ''' <summary>
  ''' DataRelation klonen; in der letzten Version ist hier ein Bug behoben worden für Vista/x64/FW3.0
  ''' alles eingefügt; so wie es im FX2.0-Code sein sollte, ist es allerdings nicht...
  ''' </summary>
  ''' <param name="rel"></param>
  ''' <param name="relationName"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Shared Function DuplicateRelation(rel As DataRelation, relationName As String) As DataRelation
    ' Nested relations are always rebuilt with constraints. Otherwise the original
    ' createConstraints setting is kept. Extended properties are copied entry by entry.
    Dim relation As DataRelation = New DataRelation(relationName, rel.ParentColumns, rel.ChildColumns, rel.Nested OrElse GetCreateConstraints(rel))
    relation.Nested = rel.Nested
    Dim ptr As IDictionaryEnumerator = rel.ExtendedProperties.GetEnumerator()
    While ptr.MoveNext()
      Dim entry As DictionaryEntry = CType(ptr.Current, DictionaryEntry)
      relation.ExtendedProperties.Add(entry.Key, entry.Value)
    End While
    Return relation
  End Function

  ''' <summary>
  ''' Liest das CreateConstraints-Flag aus dem DataRelation-Objekt ermittelt aus;
  ''' Ist hard-coded, funktioniert aber anders nicht..
  ''' </summary>
  ''' <param name="rel">DataRelation-Objekt</param>
  ''' <returns>True, wenn CreateConstraints gesetzt war</returns>
  ''' <remarks></remarks>
  Private Shared Function GetCreateConstraints(rel As DataRelation) As Boolean
    ' Reflection (holt sich das interne Flag aus der rel) ....
    Dim fi As System.Reflection.FieldInfo = GetType(System.Data.DataRelation).GetField("createConstraints", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.IgnoreCase)

    ' If the private field cannot be found, constraints are assumed to have been created.
    Return If(fi Is Nothing, True, CBool(fi.GetValue(rel)))
  End Function

  ''' <summary>
  ''' A null mainTable returns the whole item. A row index out of range returns a schema-only
  ''' clone. A single-row mainTable returns the item itself, not a copy. Otherwise only the data
  ''' related to that row is copied.
  ''' </summary>
  Protected Function CopyItem(index As Integer, mainTable As DataTable, rowIndex As Integer) As DataSet
    Dim dso = Me(index)

    If mainTable Is Nothing Then
      Return dso
    End If
    If index >= 0 AndAlso index < Count Then
      Dim cnt = mainTable.Rows.Count
      Dim mainRow As DataRow = If(rowIndex >= 0 AndAlso rowIndex < cnt, mainTable.Rows(rowIndex), Nothing)
      If mainRow Is Nothing Then
        Return dso.Clone()
      Else

        If cnt = 1 Then
          Return dso
        End If

        Return CommonFunctions.CopyRelatedData(mainRow, True)

      End If
    Else
      Return Nothing
    End If
  End Function

  ''' <summary>
  ''' SetAdded and SetModified require an Unchanged row. Delete on an Added row detaches it.
  ''' AcceptChanges on a Deleted row removes it for good.
  ''' </summary>
  Protected Sub SetRowState(dr As DataRow, rs As DataRowState)
    Select Case rs
      Case DataRowState.Added
        dr.SetAdded()
      Case DataRowState.Deleted
        dr.Delete()
      Case DataRowState.Detached
        dr.Table.Rows.Remove(dr)
      Case DataRowState.Modified
        dr.SetModified()
      Case DataRowState.Unchanged
        dr.AcceptChanges()
    End Select
  End Sub


  ''' <summary>
  ''' Brings item index out of the shared container on first access. It tries a DOCUMENTCONTENTS
  ''' entry first. Otherwise it moves every table and relation whose name starts with the item's
  ''' prefix from _ds into a new DataSet and strips the prefix. The tables are moved, not copied,
  ''' so they are no longer in _ds until Result puts them back.
  ''' </summary>
  Protected Sub ExtractData(index As Integer)
    If index >= 0 AndAlso index < Count Then

      SyncLock _items
        Dim ec = _items.Count
        ' Pads _items so that position index exists. When ec is already greater than index the
        ' loop runs zero times. With ec = 2 and index = 4, three Nothing entries are added.
        For t As Integer = ec To index
          _items.Add(Nothing)
        Next

        If _items(index) Is Nothing Then
          ' Pop hands the content over only once, because it clears the cell it read from.
          Dim di = _sdc.Pop(index)

          If di Is Nothing Then
            Dim iPrefix = Prefix(index)
            Dim ipl = iPrefix.Length

            ' DS freibalsen..
            di = New DataSet With {
              .CaseSensitive = True
            }

            ' Relations go first because a table still joined by a relation or a foreign key
            ' cannot be removed from _ds. The rebuilt relations are added to di only after both
            ' of their tables are there.
            Dim al = New ArrayList(_ds.Relations)
            Dim nal As New ArrayList
            For i As Integer = 0 To al.Count - 1
              Dim dr = CType(al(i), DataRelation)
              ' The trailing underscore keeps prefixes apart: "1_" does not match "11_DOCINFO",
              ' so item 1 never takes item 11's tables.
              If dr.RelationName.StartsWith(iPrefix) Then

                If Not dr.ChildKeyConstraint Is Nothing Then
                  dr.ChildTable.Constraints.Remove(dr.ChildKeyConstraint)
                  ' Weil beim Löschen der letzten Child-Constraint der Parent-Constraint automatisch mit entfernt wird....so kann es zingen, wenn 2. Mal entfernt werden soll.....
                  If Not dr.ParentKeyConstraint Is Nothing Then
                    If dr.ParentTable.Constraints.CanRemove(dr.ParentKeyConstraint) Then
                      dr.ParentTable.Constraints.Remove(dr.ParentKeyConstraint)
                    End If
                  End If
                End If
                _ds.Relations.Remove(dr)
                ' The duplicate keeps the same column objects under the unprefixed name, so
                ' "3_REL" becomes "REL". The ipl characters removed are the length of the
                ' prefix.
                nal.Add(DataFacade.DuplicateRelation(dr, dr.RelationName.Substring(ipl)))
              End If
            Next

            al = New ArrayList(_ds.Tables)

            For i As Integer = 0 To al.Count - 1
              Dim dt = CType(al(i), DataTable)
              If dt.TableName.StartsWith(iPrefix) Then
                _ds.Tables.Remove(dt)

                ' Turns "3_DOCINFO" back into "DOCINFO", which is the name the Table and DocInfo
                ' lookups ask for.
                dt.TableName = dt.TableName.Substring(ipl)
                di.Tables.Add(dt)
              End If
            Next

            If nal.Count > 0 Then
              di.Relations.AddRange(CType(nal.ToArray(GetType(DataRelation)), System.Data.DataRelation()))
            End If

          End If
          _items(index) = di
        End If
      End SyncLock
    End If
  End Sub

End Class
