' Holds a document's data in a ModelRowContainer created by InitClass and exposes the container's
' tables, relations, metadata tables and status view through IDataEnvironment and the
' status-provider interfaces. Loading goes through Load for a DataSet or a JSON source. Load lets
' one source load at a time, rebuilds the metadata tables from the source and hands the data to
' the container; when the container's load thread stops, Loaded is raised, which also releases
' WaitUntilLoaded. The Value indexers, GetValue and SetValue find a row by walking from a table up
' through its logical parents, and on write they create any missing rows in that chain. Shared
' helpers reshape raw DataSets before conversion (CheckStructure, DataSetConvert) and undo part of
' that (DataSetConvertBack), while Merge, ToDataSet and ToJSON move data in and out.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Collections
Imports ObroFen.Common.Enums
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Expressions
Imports ObroFen.Data.Indices
Imports ObroFen.Data.Validation
Imports ObroFen.Interfaces
Imports System.Globalization

Namespace Data.Specialized

    ''' <summary>
    '''     Stellt die Basisklasse für Dokumente dar
    ''' </summary>
    ''' <remarks>
    '''     Dieser Typ wird in zwei Schritten initialisiert. Um diese Initialisierung an derivierten Typen durchführen
    '''     zu können, ist es unumgänglich folgende Methodenüberschreibungen vorzunehmen:
    '''     - InitClass (optional)
    '''     Siehe auch in Verbindung mit InitClass insbesondere CreateMainRowContainer
    ''' </remarks>
    Partial Public MustInherit Class ModelDocument : Implements IDisposable, IStatusViewProviderEx

        Implements ITransaction
        Implements Interfaces.IDataEnvironment

        Implements System.ComponentModel.INotifyPropertyChanged

        Implements IExtendedPropertiesContainer

#Disable Warning IDE0025 ' In Member umwandeln
        ''' <summary>
        ''' Shared switch that is True for every application type except Web.
        ''' </summary>
        Public Shared CheckStructureDefault As Boolean = Lib04.EventBus.Backbone.ApplicationType <> enumApplicationType.Web

        Public Shared GeneralServiceProvider As ObroFen.Interfaces.IServiceProvider

        ''' <summary>
        ''' Rebuilds, in a flat DataSet, child tables that the model nests as DataValuesList or
        ''' DataValuesSingle tables but that arrive only as a column of the parent table named after
        ''' the child. The walk is breadth first from the main table. A missing child table is built
        ''' from that column, and an existing Master child that has rows is queued so that its own
        ''' children are checked too. Nothing happens when ds is Nothing or when the main table is
        ''' absent or empty.
        ''' </summary>
        Public Shared Sub CheckStructure(ds As DataSet, mt As Data.ModelTable)
#Enable Warning IDE0025 ' In Member umwandeln
            Dim _mainTable = ds?.Tables(mt.Name)
            If _mainTable Is Nothing OrElse _mainTable.Rows.Count = 0 Then Exit Sub
            ' Queue of pairs (model table, matching DataTable) still to inspect; each pair is
            ' dequeued once, which gives a breadth-first walk down the nested hierarchy.
            Dim l = New Queue(Of (Data.ModelTable, DataTable))
            l.Enqueue((mt, _mainTable))
            Do While l.Count <> 0
                Dim cur = l.Dequeue()
                ' Only nested relations whose child is a ModelTable matter; all other relations
                ' are skipped.
                For Each rela In cur.Item1.ChildRelations
                    If rela.Nested AndAlso TypeOf rela.ChildTable Is ModelTable Then
                        Dim childTable = CType(rela.ChildTable, ModelTable)
                        Dim childTableName = childTable.Name
                        ' _mainTable is reused here for the child DataTable; Nothing means the
                        ' child exists only as a packed column of the parent.
                        _mainTable = ds.Tables(childTableName)
                        If _mainTable Is Nothing Then
                            Dim colKey = cur.Item2.Columns("PKEY")
                            Dim colVal = cur.Item2.Columns(childTableName)
                            ' The parent's PKEY column and a column named like the child table are
                            ' both required; if either is missing, the child table stays missing.
                            If colVal IsNot Nothing AndAlso colKey IsNot Nothing Then
                                _mainTable = New DataTable(childTableName)
                                Dim colPKey = _mainTable.Columns.Add("PKEY")
                                Dim colRefPKey = _mainTable.Columns.Add("REFPKEY")
                                Dim colRefPKeyMain = _mainTable.Columns.Add("REFPKEYMAIN")
                                ' Idx is the only typed column; Columns.Add with just a name
                                ' creates String columns for all the others.
                                Dim colIdx = _mainTable.Columns.Add("Idx", GetType(Integer))
                                Dim colValueDb = _mainTable.Columns.Add("VALUEDB")
                                Dim colValue = _mainTable.Columns.Add("VALUE")
                                ' Running position shared by every row this child table receives,
                                ' across all parent rows, because insR advances it through its
                                ' ByRef parameter. Example: two parent rows with two values each
                                ' produce Idx 0, 1, 2 and 3.
                                Dim curIdx As Integer = 0
                                ' Appends one child row with a new GUID key in format N, links it
                                ' to the parent key through both REFPKEY and REFPKEYMAIN, and
                                ' stores the value as both VALUEDB and VALUE. The row then takes
                                ' over the parent row's state: Deleted rows are accepted and then
                                ' deleted so they report Deleted, Modified and Unchanged rows are
                                ' accepted, and Added rows stay Added.
                                Dim insR As InsertRowMethod = Sub(refPKey As String,
                                                                  currentValue As String,
                                                                  rowState As DataRowState,
                                                                  ByRef currentIdx As Integer)
                                                                  Dim _newR = _mainTable.NewRow
                                                                  _newR(colPKey) = Guid.NewGuid.ToString("N")
                                                                  _newR(colRefPKey) = refPKey
                                                                  _newR(colRefPKeyMain) = refPKey
                                                                  _newR(colIdx) = currentIdx
                                                                  _newR(colValueDb) = currentValue
                                                                  _newR(colValue) = currentValue
                                                                  currentIdx += 1
                                                                  _mainTable.Rows.Add(_newR)
                                                                  Select Case rowState
                                                                      Case DataRowState.Deleted
                                                                          _newR.AcceptChanges()
                                                                          _newR.Delete()

                                                                      Case DataRowState.Modified, DataRowState.Unchanged
                                                                          _newR.AcceptChanges()

                                                                  End Select
                                                              End Sub
                                ' The key is set before any row is inserted, so each GUID key is
                                ' checked for uniqueness as its row is added.
                                _mainTable.PrimaryKey = {colPKey}
                                Select Case childTable.TableKind
                                    ' A list value is a separator-joined string whose first part
                                    ' is skipped after trailing separators are cut. Example:
                                    ' "¤a¤b¤" becomes "¤a¤b", splits into "", "a" and "b", and
                                    ' yields rows for a and b. A value that is one character long
                                    ' after trimming adds no rows.
                                    Case enumTableKind.DataValuesList
                                        For Each row As DataRow In cur.Item2.Rows
                                            Dim pKey = NVL(Of String)(row, colKey, Nothing, DataRowVersion.Default)
                                            Dim vals = NVL(Of String)(row, colVal, Nothing, DataRowVersion.Default)
                                            If Not String.IsNullOrEmpty(vals) Then
                                                vals = vals.TrimEnd("¤"c)
                                                If vals.Length > 1 Then
                                                    Dim parts = vals.Split("¤"c)
                                                    For i = 1 To parts.Length - 1
                                                        insR(pKey, parts(i), row.RowState, curIdx)
                                                    Next
                                                End If
                                            End If
                                        Next

                                    ' A single value gives at most one child row per parent row;
                                    ' empty or null values give none.
                                    Case enumTableKind.DataValuesSingle
                                        For Each row As DataRow In cur.Item2.Rows
                                            Dim val = NVL(Of String)(row, colVal, Nothing, DataRowVersion.Default)
                                            If Not String.IsNullOrEmpty(val) Then
                                                insR(
                                                    NVL(Of String)(row, colKey, Nothing, DataRowVersion.Default),
                                                    val,
                                                    row.RowState,
                                                    curIdx)
                                            End If
                                        Next

                                    ' Other table kinds are not rebuilt; Continue For moves on to
                                    ' the next relation before the new table is attached.
                                    Case Else
                                        Continue For

                                End Select
                                ' Attaches the table, drops the packed column from the parent and
                                ' links parent PKEY to child REFPKEY through a nested relation
                                ' with constraints. An exception in any of these steps is caught,
                                ' and the loop continues with the next relation.
                                Try
                                    ds.Tables.Add(_mainTable)
                                    cur.Item2.Columns.Remove(colVal)
                                    ds.Relations.Add(
                                        New DataRelation(
                                            cur.Item2.TableName & "_" & childTableName,
                                            colKey,
                                            colRefPKey,
                                            True) With {
                                            .Nested = True})
                                Catch
                                End Try
                            End If
                        Else
                            ' An existing child table is descended into only when it is a Master
                            ' table that holds rows.
                            If childTable.TableKind = enumTableKind.Master _
                                AndAlso _mainTable.Rows.Count <> 0 _
                                Then
                                l.Enqueue((childTable, _mainTable))
                            End If
                        End If
                    End If
                Next
            Loop
        End Sub

        ''' <summary>
        ''' Prepares a raw DataSet for the model by adding REFPKEY link columns and nested relations
        ''' from the main table to several auxiliary tables, so that their rows appear as children
        ''' of main rows. Each part runs only when its table is present, and each relation is added
        ''' only when its name is not yet taken. The same DataSet instance is returned, and it is
        ''' returned untouched when it is Nothing or has no table named mainTableName.
        ''' </summary>
        Public Shared Function DataSetConvert(result As DataSet, mainTableName As String) As DataSet
            Dim mt = If(result Is Nothing, Nothing, result.Tables(mainTableName))
            If mt IsNot Nothing Then
                ' Decides below whether an unresolved REFPKEY becomes an empty string or Nothing,
                ' depending on what EmptyPKeyExists reports for the main table.
                Dim _hasEmptyPkey As Boolean = EmptyPKeyExists(mt)
                Dim relaT = result.Tables("_RELA_RELA")
                If relaT IsNot Nothing Then
                    ' Maps each REFPKEY to its left key taken from VALUEDB, skipping rows where
                    ' either value is null or empty. ToDictionary throws ArgumentException when
                    ' two rows share a REFPKEY.
                    Dim dict = (From row In result.Tables("_RELA_LEFTPKEY").AsEnumerable
                                Let leftPKey = CType(If(row.IsNull("VALUEDB"), Nothing, row.Item("VALUEDB")), String)
                                Let pKey = CType(If(row.IsNull("REFPKEY"), Nothing, row.Item("REFPKEY")), String)
                                Where leftPKey <> "" AndAlso pKey <> ""
                                Select New KeyValuePair(Of String, String)(pKey, leftPKey)).ToDictionary(Function(item) item.Key, Function(item) item.Value)

                    ' The same mapping for the right-hand keys, used for relation rows marked
                    ' BACKWARD.
                    Dim rdict = (From row In result.Tables("_RELA_RIGHTPKEY").AsEnumerable
                                 Let rightPKey = CType(If(row.IsNull("VALUEDB"), Nothing, row.Item("VALUEDB")), String)
                                 Let pKey = CType(If(row.IsNull("REFPKEY"), Nothing, row.Item("REFPKEY")), String)
                                 Where rightPKey <> "" AndAlso pKey <> ""
                                 Select New KeyValuePair(Of String, String)(pKey, rightPKey)).ToDictionary(Function(item) item.Key, Function(item) item.Value)

                    ' BACKWARD is added when absent so that the lookup below can read it; a
                    ' freshly added column is null in every row and therefore selects the left
                    ' map.
                    For Each columnName In {"BACKWARD", "REFPKEY"}
                        If relaT.Columns(columnName) Is Nothing Then
                            relaT.Columns.Add(columnName)
                        End If
                    Next
                    Dim refDict As Dictionary(Of String, String)
                    Dim backward As Boolean
                    ' For each relation row, a BACKWARD value that parses as True picks the
                    ' right-key map; null, False or unparsable text picks the left map. The row's
                    ' PKEY is then looked up in that map to fill REFPKEY. Example: PKEY "7" with
                    ' BACKWARD "true" gets rdict("7").
                    For Each row As DataRow In relaT.Rows
                        refDict = If(Not row.IsNull("BACKWARD") AndAlso
                                Boolean.TryParse(CType(row.Item("BACKWARD"), String), backward) AndAlso
                                backward,
                            rdict, dict)
                        ' When PKEY has no entry in the chosen map, REFPKEY becomes "" if the main
                        ' table has an empty key, otherwise Nothing.
                        row.Item("REFPKEY") = If(refDict.ContainsKey(CType(row.Item("PKEY"), String)),
                             refDict(CType(row.Item("PKEY"), String)),
                             If(_hasEmptyPkey,
                                "",
                                Nothing))
                    Next
                    ' The relation is created without constraints (last argument False), so
                    ' relation rows whose REFPKEY matches no main row are still accepted.
                    If Not result.Relations.Contains($"{mainTableName}__RELA_RELA") Then
                        result.Relations.Add(New DataRelation($"{mainTableName}__RELA_RELA", mt.Columns("PKEY"), relaT.Columns("REFPKEY"), False) With {.Nested = True})
                    End If
                End If
                ' _PAIN_PAIN rows belong under the main row whose key is in PATTERNPKEY; that key
                ' is copied into REFPKEY, which serves as the relation's child column.
                Dim pain = result.Tables("_PAIN_PAIN")
                If pain IsNot Nothing Then
                    For Each colName In {"REFPKEY"}
                        If pain.Columns(colName) Is Nothing Then
                            pain.Columns.Add(colName)
                        End If
                    Next
                    For Each row As DataRow In pain.Rows
                        row.Item("REFPKEY") = row.Item("PATTERNPKEY")
                    Next
                    If Not result.Relations.Contains($"{mainTableName}__PAIN_PAIN") Then
                        result.Relations.Add(New DataRelation($"{mainTableName}__PAIN_PAIN", mt.Columns("PKEY"), pain.Columns("REFPKEY"), False) With {.Nested = True})
                    End If
                End If
                ' _TAGS_TAGS follows the same pattern, with TAGPKEY as the source of REFPKEY.
                Dim tags = result.Tables("_TAGS_TAGS")
                If tags IsNot Nothing Then
                    For Each colName In {"REFPKEY"}
                        If tags.Columns(colName) Is Nothing Then
                            tags.Columns.Add(colName)
                        End If
                    Next
                    For Each row As DataRow In tags.Rows
                        row.Item("REFPKEY") = row.Item("TAGPKEY")
                    Next
                    If Not result.Relations.Contains($"{mainTableName}__TAGS_TAGS") Then
                        result.Relations.Add(New DataRelation($"{mainTableName}__TAGS_TAGS", mt.Columns("PKEY"), tags.Columns("REFPKEY"), False) With {.Nested = True})
                    End If
                End If
                ' Each of these three tables gets a primary key on its ¤RowIdentifier column when
                ' it has none; an existing key is kept.
                For Each mlTableName In {"COMBOBOXDEF_VALUEST00", "COMBOBOXDEF_VALUEST01", "COMBOBOXDEF_VALUEST02"}
                    Dim mlTable = result.Tables(mlTableName)
                    If mlTable IsNot Nothing Then
                        If mlTable.PrimaryKey Is Nothing OrElse mlTable.PrimaryKey.Length = 0 Then mlTable.PrimaryKey = {mlTable.Columns("¤RowIdentifier")}
                    End If
                Next
                ' Paths and UserPswdLocal receive fresh PKEY values and are tied to the first main
                ' row, so every one of their rows becomes a child of that row. REFPKEY is Nothing
                ' when the main table is empty. Unlike the relations above, this one is created
                ' with constraints.
                For Each t In (From dt In result.Tables.Cast(Of System.Object).Select(Function(tbl) CType(tbl, DataTable))
                               Where {"Paths", "UserPswdLocal"}.Contains(dt.TableName)
                               Select dt)
                    For Each v In {"PKEY", "REFPKEY"}
                        If t.Columns(v) Is Nothing Then t.Columns.Add(v)
                    Next
                    Dim relaName = mainTableName & "_" & t.TableName
                    If Not t.ParentRelations.Contains(relaName) Then t.ParentRelations.Add(New DataRelation(relaName, result.Tables(mainTableName).Columns("PKEY"), t.Columns("REFPKEY")) With {.Nested = True})
                    For Each r As DataRow In t.Rows
                        ' A new GUID key replaces whatever PKEY held, so each conversion produces
                        ' new keys for these rows.
                        r("PKEY") = Guid.NewGuid.ToString("N")
                        r("REFPKEY") = If(result.Tables(mainTableName).Rows.Count > 0, result.Tables(mainTableName).Rows(0).Item("PKEY"), Nothing)
                    Next
                Next
            End If
            Return result
        End Function

        ''' <summary>
        ''' Reverses the three relations that DataSetConvert adds for _RELA_RELA, _PAIN_PAIN and
        ''' _TAGS_TAGS. For each one present, it drops the child key constraint, then the relation,
        ''' then its child column REFPKEY. Relations are looked up by name; a missing one yields
        ''' Nothing and is skipped. The Paths and UserPswdLocal links stay, and so do added columns
        ''' such as BACKWARD.
        ''' </summary>
        Public Shared Function DataSetConvertBack(result As DataSet, mainTableName As String) As DataSet
            For Each relation As DataRelation In {
                result.Relations.Item($"{mainTableName}__RELA_RELA"),
                result.Relations.Item($"{mainTableName}__PAIN_PAIN"),
                result.Relations.Item($"{mainTableName}__TAGS_TAGS")}
                If relation IsNot Nothing Then
                    ' The constraint and the relation must go before the column, because
                    ' DataColumnCollection.Remove rejects a column that a constraint or relation
                    ' still uses.
                    If relation.ChildKeyConstraint IsNot Nothing Then
                        relation.ChildTable.Constraints.Remove(relation.ChildKeyConstraint)
                    End If
                    result.Relations.Remove(relation)
                    relation.ChildTable.Columns.Remove(relation.ChildColumns(0))
                End If
            Next
            Return result
        End Function

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Wraps the old and new values in the typed event args so that handlers can read both.
        ''' </summary>
        Protected Overridable Sub OnPropertyChanged(Of TValue)(propertyName As String, oldValue As TValue, newValue As TValue)
            OnPropertyChanged(New Global.ObroFen.ComponentModel.PropertyChangedEventArgs(Of TValue)(propertyName, oldValue, newValue))
        End Sub

        ''' <summary>
        ''' Single point through which every PropertyChanged event of the document is raised,
        ''' including those forwarded from the status view.
        ''' </summary>
        Protected Overridable Sub OnPropertyChanged(e As Global.ObroFen.ComponentModel.PropertyChangedEventArgs)
            RaiseEvent PropertyChanged(Me, e)
        End Sub

        ''' <summary>
        ''' Culture chosen through CurrentCulture; Nothing means the thread's current culture is
        ''' used.
        ''' </summary>
        Private _ci As CultureInfo

        ''' <summary>
        ''' Both constructors call InitClass at once. A derived class's field initializers run only
        ''' after the base constructor returns, so an InitClass override still sees its own fields
        ''' unset.
        ''' </summary>
        Protected Sub New()
            InitClass(Nothing)
        End Sub

        Protected Sub New(state As Object)
            InitClass(state)
        End Sub

        ''' <summary>
        '''     Initialisiert die Instanz. Während der Initialisierung steht nur die Klassendefinition, aber keine 
        '''     Instanz zur Verfügung.
        ''' </summary>
        Protected Overridable Sub InitClass(state As Object)
            ' The container is created first because every data member of the document delegates
            ' to it. The status view is taken from the container only when it implements
            ' IStatusViewProvider; otherwise every status property falls back to its default.
            _mainRowContainer = CreateMainRowContainer()
            _statusView = TryCast(_mainRowContainer, IStatusViewProvider)?.StatusView
        End Sub

#Region "IDisposable Support"
        Public Event Disposed As EventHandler Implements IDisposable.Disposed

        Private _isDisposed As Boolean
        ''' <summary>
        '''   Returns True if the instance is already disposed
        ''' </summary>
        ''' <remarks>Dispose isn't reentrant</remarks>
        Public ReadOnly Property IsDisposed As Boolean Implements IDisposable.IsDisposed
            Get
                Return _isDisposed
            End Get
        End Property

        ''' <summary>
        ''' Raises Disposed only on the first call; later calls just keep the flag set. The
        ''' disposing argument is not consulted.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not _isDisposed Then
                RaiseEvent Disposed(Me, DefaultEventArgs)
            End If
            _isDisposed = True
        End Sub

        Public Sub Dispose() Implements System.IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region


#Region "IExtendedPropertiesContainer"
        ''' <summary>
        ''' Created on first use by GetPropertiesStorage and kept for the life of the document.
        ''' </summary>
        Private _extendedPropertiesStorage As ObroFen.Collections.Generic.Trie(Of Object, Object)
        Private Function GetPropertiesStorage() As ObroFen.Collections.Generic.Trie(Of Object, Object) Implements IExtendedPropertiesContainer.GetPropertiesStorage
            If _extendedPropertiesStorage Is Nothing Then _extendedPropertiesStorage = New ObroFen.Collections.Generic.Trie(Of Object, Object)
            Return _extendedPropertiesStorage
        End Function

        Private Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer Implements IExtendedPropertiesContainer.GetInheritedPropertiesContainer
            Return Nothing
        End Function

        ''' <summary>
        ''' The document itself is the trie key of its own property entry. With ensureIndex the
        ''' entry is created through IndexOf; otherwise TryIndexOf only looks it up.
        ''' </summary>
        Private Function GetPropertiesTrieIndex(ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetPropertiesTrieIndex
            Dim _storage = GetPropertiesStorage()
            If ensureIndex Then
                Return _storage.IndexOf(Me)
            Else
                Return _storage.TryIndexOf(Me)
            End If
        End Function

        Private Function GetLogicalRemovedTrieIndex(ensureIndex As Boolean) As Integer Implements IExtendedPropertiesContainer.GetLogicalRemovedTrieIndex
            ' Token derived from the hash code: Not h - 1 equals -h - 2, so h = 5 gives -7.
            ' Together with the document it forms the key of an entry under node -1.
            Dim _token As Integer = (Not Me.GetHashCode) - 1
            Dim _storage = GetPropertiesStorage()
            If ensureIndex Then
                Return _storage.IndexOf(-1, Me, _token)
            Else
                Return _storage.TryIndexOf(-1, Me, _token)
            End If
        End Function

#End Region

        ''' <summary>
        ''' Gives the name of the chosen culture, or of the thread culture when none is set;
        ''' assigning Nothing or "" clears the choice.
        ''' </summary>
        Public Property CurrentCulture As String Implements IStatusViewProviderEx.CurrentCulture
            Get
                Return If(_ci, CultureInfo.CurrentCulture).ToString
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    _ci = Nothing
                Else
                    ' Die Eigenschaft soll wenn möglich aktualisiert werden!
                    Dim wasError = False
                    ' GetCultureInfo is tried first, and the CultureInfo constructor gets a second
                    ' try if it throws. When both fail, _ci keeps its earlier value, so an unknown
                    ' name leaves the previous culture in force.
                    Try
                        _ci = CultureInfo.GetCultureInfo(value)
                    Catch
                        wasError = True
                    End Try
                    If wasError OrElse _ci Is Nothing Then
                        Try
                            _ci = New System.Globalization.CultureInfo(value)
                        Catch
                        End Try
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Culture object passed to validation contexts, with the same fallback to the thread
        ''' culture as CurrentCulture.
        ''' </summary>
        Protected ReadOnly Property CurrentCultureCore As CultureInfo
            Get
                Return If(_ci, CultureInfo.CurrentCulture)
            End Get
        End Property

        ''' <summary>
        ''' Resets the main container to one new empty row. Rows are deleted from the end so that
        ''' the indexes still to be visited stay valid. AcceptChanges then commits the deletions in
        ''' every data table, and Loaded is raised as after a real load. Returns False only when
        ''' there is no container.
        ''' </summary>
        Public Overridable Function CreateNewDocument() As Boolean
            If _mainRowContainer IsNot Nothing Then
                With _mainRowContainer._rows
                    For i = .Count - 1 To 0 Step -1
                        .Item(i).Delete()
                    Next
                End With
                AcceptChanges()
                _mainRowContainer.AddRow(_mainRowContainer.NewRow)
                OnLoaded(New LoadEventArgs(Of Data.Specialized.ModelDocument)(Me))
                Return True
            End If
            Return False
        End Function

#Region "ExtendedProperties"
        Public ReadOnly Property Document As ModelDocument Implements IDataEnvironment.Document
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Each access builds a new collection object around this document.
        ''' </summary>
        Public ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection
            Get
                Return New ExtendedPropertiesCollection(Me)
            End Get
        End Property
#End Region

#Region "DataEnvironment"
        ''' <summary>
        ''' Reads and writes through the container's ModelProperty; without one, the getter gives
        ''' Unknown and the setter does nothing.
        ''' </summary>
        Public Property ApartmentState As System.Threading.ApartmentState
            Get
                Dim _apartmentState = IDataEnvironment_ApartmentState
                If _apartmentState IsNot Nothing Then
                    Return _apartmentState.Current
                End If
                Return System.Threading.ApartmentState.Unknown
            End Get
            Set(value As System.Threading.ApartmentState)
                Dim _apartmentState = IDataEnvironment_ApartmentState
                If _apartmentState IsNot Nothing Then
                    _apartmentState.Current = value
                End If
            End Set
        End Property

        Private ReadOnly Property IDataEnvironment_ApartmentState As ObroFen.Common.Generic.ModelProperty(Of System.Threading.ApartmentState) Implements IDataEnvironment.ApartmentState
            Get
                ' CType requires the container to implement IDataEnvironment; a missing container
                ' gives Nothing, while a container that does not implement the interface makes the
                ' cast throw.
                Return CType(_mainRowContainer, IDataEnvironment)?.ApartmentState
            End Get
        End Property

        ''' <summary>
        ''' Creates the environment in which Load builds metadata tables; its Tables is this
        ''' document's MetadataTables list.
        ''' </summary>
        Public Overridable Function CreateMetadataEnvironment() As Interfaces.IDataEnvironment Implements Interfaces.IDataEnvironment.CreateMetadataEnvironment
            Return New MetadataEnvironment(Me)
        End Function

        ' A document without UI has no Dispatcher: GUI documents implement IGUIDataEnvironment.Dispatcher.
        Private ReadOnly Property IDataEnvironment_Dispatcher As System.Windows.Threading.Dispatcher Implements Interfaces.IDataEnvironment.Dispatcher
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Converts one source table into a runtime ModelTable bound to the metadata environment.
        ''' The table is not added to Tables here; Load does that afterwards from
        ''' metadataEnvironment.Tables.
        ''' </summary>
        Protected Overridable Sub CreateMetadataTable(dt As DataTable, metadataEnvironment As IDataEnvironment)
            Dim _smt = New Runtime.ModelTable(dt.TableName, metadataEnvironment)
            Data.Runtime.TableBuilder.Convert(dt, _smt, True)
        End Sub

        ''' <summary>
        ''' Status of the container's base table, or none when there is no container.
        ''' </summary>
        Public Function GetDataStatus() As enumGetDataStatus
            If _mainRowContainer Is Nothing Then
                Return enumGetDataStatus.none
            End If
            Return GetDataStatus(_mainRowContainer.BasedOn.Name)
        End Function

        ''' <summary>
        ''' Starts at none, becomes pending when the source still being loaded has rows for the
        ''' table, and becomes available when the model table already holds rows, which wins over
        ''' pending. The source is reached through a weak reference and a late-bound Tables call, so
        ''' it can be any object with a Tables member that takes a name.
        ''' </summary>
        Public Function GetDataStatus(tableName As String) As enumGetDataStatus
            Dim status = enumGetDataStatus.none
            If Not String.IsNullOrEmpty(tableName) Then
                Dim source As Object = _loadingSource?.Target
                If source IsNot Nothing Then
                    Dim sourceTable As DataTable = source.Tables(tableName)
                    If sourceTable IsNot Nothing AndAlso sourceTable.Rows.Count > 0 Then
                        status = enumGetDataStatus.pending
                    End If
                End If
                Dim _mt = CType(Tables(tableName), ModelTable)
                If _mt IsNot Nothing AndAlso _mt._rows.Count > 0 Then
                    status = enumGetDataStatus.available
                End If
            End If
            Return status
        End Function

        ''' <summary>
        ''' Finds a WPF dispatcher for the calling thread's UI. Web applications get none. Under a
        ''' WPF application it returns the dispatcher of a window owned by the calling STA thread,
        ''' or else the application's dispatcher. Under Windows Forms it returns the dispatcher of a
        ''' form's thread. Each cross-thread probe waits at most 5000 ms.
        ''' </summary>
        Private Shared Function GetWpfDispatcher() As System.Windows.Threading.Dispatcher
            If Lib04.EventBus.Backbone._ApplicationType = enumApplicationType.Web Then
                Return Nothing
            End If
            Dim app = System.Windows.Application.Current
            If app IsNot Nothing Then
                Dim dispatcher = app.Dispatcher
                Dim currentThread = System.Threading.Thread.CurrentThread
                ' Only an STA thread other than the application's dispatcher thread can own its
                ' own windows, so the windows are searched only in that case.
                If dispatcher.Thread IsNot currentThread AndAlso currentThread.GetApartmentState = System.Threading.ApartmentState.STA Then
                    Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
                        Dim waiting = True
                        ' Application.Windows may only be read on the application's dispatcher
                        ' thread, so the search is invoked there from a pool thread. The closure
                        ' overwrites the captured dispatcher when it finds a window that belongs
                        ' to the calling thread.
                        System.Threading.ThreadPool.QueueUserWorkItem(
                            Sub(state)
                                Try
                                    dispatcher.Invoke(
                                        Sub()
                                            For Each window As System.Windows.Window In app.Windows
                                                If window.Dispatcher.Thread Is currentThread Then
                                                    dispatcher = window.Dispatcher
                                                    Return
                                                End If
                                            Next
                                        End Sub)
                                Catch
                                Finally
                                    ' The waiting flag, guarded by the handle's lock, keeps the
                                    ' worker from signalling the handle once the caller has given
                                    ' up and disposed it.
                                    SyncLock waitHandle
                                        If waiting Then waitHandle.Set()
                                    End SyncLock
                                End Try
                            End Sub)
                        ' After a timeout, the result is the application's dispatcher unless the
                        ' search has already replaced it.
                        If Not waitHandle.WaitOne(5000) Then
                            SyncLock waitHandle
                                waiting = False
                            End SyncLock
                        End If
                    End Using
                End If
                Return dispatcher
            ElseIf System.Windows.Forms.Application.OpenForms.Count > 0 Then
                Dim formDispatcher As System.Windows.Threading.Dispatcher = Nothing
                Try
                    ' A form that needs no Invoke belongs to the calling thread, whose dispatcher
                    ' is returned at once; errors while reading any form are ignored.
                    For Each form As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                        Try
                            If Not form.InvokeRequired Then
                                Return GetDispatcherFromCurrentThread()
                            End If
                        Catch
                        End Try
                    Next
                Catch
                End Try
                Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
                    Dim waiting = True
                    ' Otherwise a dedicated highest-priority thread marshals onto the first open
                    ' form's thread and takes that thread's dispatcher. The thread is aborted if
                    ' this does not finish within 5000 ms, and in that case Nothing is returned.
                    Dim thread As New System.Threading.Thread(
                        Sub(state)
                            Try
                                System.Windows.Forms.Application.OpenForms(0).Invoke(Sub() formDispatcher = GetDispatcherFromCurrentThread())
                            Catch
                            Finally
                                SyncLock waitHandle
                                    If waiting Then waitHandle.Set()
                                End SyncLock
                            End Try
                        End Sub) With {.Priority = System.Threading.ThreadPriority.Highest}
                    thread.Start()
                    If Not waitHandle.WaitOne(5000) Then
                        SyncLock waitHandle
                            waiting = False
                            thread.Abort()
                        End SyncLock
                    End If
                End Using
                Return formDispatcher
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Returns the thread's existing dispatcher, or makes one: a new DependencyObject captures
        ''' Dispatcher.CurrentDispatcher, which creates a dispatcher for the thread when none
        ''' exists.
        ''' </summary>
        Private Shared Function GetDispatcherFromCurrentThread() As System.Windows.Threading.Dispatcher
            Return If(System.Windows.Threading.Dispatcher.FromThread(System.Threading.Thread.CurrentThread), (New System.Windows.DependencyObject).Dispatcher)
        End Function

        ''' <summary>
        ''' Builds one DataSet from every metadata table that is not nested in another, so nested
        ''' tables arrive through their parent's ToDataSet; returns Nothing without a container.
        ''' </summary>
        Public Function GetMetadata() As DataSet
            If _mainRowContainer Is Nothing Then
                Return Nothing
            End If
            Dim _ds As New DataSet
            For Each mt In _mainRowContainer.MetadataTables.Values
                If mt.NestedInRelation Is Nothing Then
                    _ds.Merge(mt.ToDataSet)
                End If
            Next
            Return _ds
        End Function

#End Region

#Region "IStatusViewProvider"
        ''' <summary>
        ''' All status properties read and write the status view. Without one, the getters give
        ''' fixed defaults (Busy, DevZone and IsEnabled are False; Idle, IsPO7Domain and IsReadOnly
        ''' are True; strings are Nothing) and the setters do nothing.
        ''' </summary>
        Public Property Busy As Boolean Implements IStatusViewProviderEx.Busy
            Get
                Return _statusView IsNot Nothing AndAlso _statusView.Busy
            End Get

            Set(value As Boolean)
                If _statusView IsNot Nothing Then _statusView.Busy = value
            End Set
        End Property

        Public Overridable Property Context As String Implements IStatusViewProviderEx.Context
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.Context)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.Context = value
            End Set
        End Property

        Public Property CurrentMULId As String Implements IStatusViewProviderEx.CurrentMULId
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.CurrentMULId)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.CurrentMULId = value
            End Set
        End Property

        Public Property CurrentUser As String Implements IStatusViewProviderEx.CurrentUser
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.CurrentUser)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.CurrentUser = value
            End Set
        End Property

        Public Property DevZone As Boolean Implements IStatusViewProviderEx.DevZone
            Get
                Return _statusView IsNot Nothing AndAlso _statusView.DevZone
            End Get

            Set(value As Boolean)
                If _statusView IsNot Nothing Then _statusView.DevZone = value
            End Set
        End Property

        Public Property Firm As String Implements IStatusViewProviderEx.Firm
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.Firm)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.Firm = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides Hidden for this document when set; Nothing defers to the global
        ''' ValidationHelper.DocumentHidden.
        ''' </summary>
        Public HiddenCore As Boolean? 'Property Hidden wird überschrieben

        Public ReadOnly Property Hidden As Boolean
            Get
                Dim _hidden = HiddenCore
                If Not _hidden.HasValue Then
                    Return Data.Validation.ValidationHelper.DocumentHidden
                Else
                    Return _hidden.GetValueOrDefault
                End If
            End Get
        End Property

        Public ReadOnly Property Idle As Boolean Implements IStatusViewProviderEx.Idle
            Get
                Return _statusView Is Nothing OrElse _statusView.Idle
            End Get
        End Property

        Public ReadOnly Property IsEnabled As Boolean Implements IStatusViewProviderEx.IsEnabled
            Get
                Return _statusView IsNot Nothing AndAlso _statusView.IsEnabled
            End Get
        End Property

        Public ReadOnly Property IsPO7Domain As Boolean Implements IStatusViewProviderEx.IsPO7Domain
            Get
                Return _statusView Is Nothing OrElse _statusView.IsPO7Domain
            End Get
        End Property

        Public Property IsReadOnly As Boolean Implements IStatusViewProviderEx.IsReadOnly
            Get
                Return _statusView Is Nothing OrElse _statusView.IsReadOnly
            End Get

            Set(value As Boolean)
                If _statusView IsNot Nothing Then _statusView.IsReadOnly = value
            End Set
        End Property

        Public Property SessionId As String Implements IStatusViewProviderEx.SessionId
            Get
                Return _statusView?.SessionId
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.SessionId = value
            End Set
        End Property

        Public Property SpellingUserDictionary As String Implements IStatusViewProviderEx.SpellingUserDictionary
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.SpellingUserDictionary)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.SpellingUserDictionary = value
            End Set
        End Property

        ''' <summary>
        ''' Assigned in InitClass; WithEvents wires _statusView_PropertyChanged to whichever view is
        ''' assigned.
        ''' </summary>
        Protected WithEvents _statusView As StatusView

        Private Sub _statusView_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Handles _statusView.PropertyChanged
            ' The cast requires the status view to raise the ComponentModel subclass; a plain
            ' PropertyChangedEventArgs would throw InvalidCastException here. Only names that
            ' IsStatusViewProviderProperty accepts are forwarded, as a copy made by
            ' args.Copy(sender).
            Dim args = CType(e, ComponentModel.PropertyChangedEventArgs)
            If IsStatusViewProviderProperty(e.PropertyName) Then
                OnPropertyChanged(args.Copy(sender))
            End If
            args = Nothing
        End Sub

        Public ReadOnly Property StatusView As StatusView Implements IStatusViewProvider.StatusView
            Get
                Return _statusView
            End Get
        End Property

        Public Property WindowUsage As String Implements IStatusViewProviderEx.WindowUsage
            Get
                Return If(_statusView Is Nothing, Nothing, _statusView.WindowUsage)
            End Get

            Set(value As String)
                If _statusView IsNot Nothing Then _statusView.WindowUsage = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Commits changes in data tables only; metadata tables also live in Tables but are skipped
        ''' through the MetadataTables check.
        ''' </summary>
        Public Sub AcceptChanges() Implements ITransaction.AcceptChanges
            For Each mt In Me.Tables.Values
                If Not Me.MetadataTables.ContainsValue(mt) Then
                    mt.AcceptChanges()
                End If
            Next
        End Sub

        ''' <summary>
        ''' Rolls back the data tables the same way and then raises Loaded, which through OnLoaded
        ''' also sets IsLoaded and calls EndInit on SupportedMULIds.
        ''' </summary>
        Public Sub RejectChanges() Implements ITransaction.RejectChanges
            For Each mt In Me.Tables.Values
                If Not Me.MetadataTables.ContainsValue(mt) Then
                    mt.RejectChanges()
                End If
            Next
            OnLoaded(New LoadEventArgs(Of Data.Specialized.ModelDocument)(Me))
        End Sub

#Region "MainContainer"
        ''' <summary>
        '''     Übergibt alle Aufgaben zur Daten- und Ressourcenverwaltung an den Container
        ''' </summary>
        Protected WithEvents _mainRowContainer As ModelRowContainer

        Protected Sub _mainRowContainer_LoadThreadStateChanged(sender As Object, e As ModelRowContainer.LoadThreadStateChangedEventArgs) Handles _mainRowContainer.LoadThreadStateChanged
            ' ThreadState is a set of flags, so Stopped is tested with a bit mask. Once the
            ' container's load thread stops, Loaded is raised with LoadedEventArgs carrying the
            ' DataSet it loaded, which OnLoaded compares with the current loading source.
            If (e.NewValue And System.Threading.ThreadState.Stopped) = System.Threading.ThreadState.Stopped Then OnLoaded(Me, New LoadedEventArgs(Me, e.DataSet))
        End Sub

        ''' <summary>
        ''' Carries the source object of a finished container load, so that OnLoaded can tell
        ''' whether it belongs to the load still recorded in _loadingSource.
        ''' </summary>
        Protected Class LoadedEventArgs : Inherits ModelDocument.LoadEventArgs(Of Data.Specialized.ModelDocument)
            Public ReadOnly Source As Object
            Public Sub New(document As ModelDocument, ds As System.Object)
                MyBase.New(document)
                Me.Source = ds
            End Sub
        End Class

        ''' <summary>
        ''' Event args for Loading and Loaded; Handled is a flag that handlers can set.
        ''' </summary>
        Public Class LoadEventArgs(Of TData) : Inherits EventArgs
            Public Sub New(data As TData)
                Me.Data = data
            End Sub

            Public Property Data As TData

            Public Property Handled As Boolean
        End Class
#End Region

#Region "DataSet"
        ''' <summary>
        ''' Combined delegate behind the custom Loaded event; it is changed only under
        ''' _loadedSyncObject.
        ''' </summary>
        Private _loadedHandler As EventHandler(Of LoadEventArgs(Of ModelDocument))
        ''' <summary>
        ''' Lock shared by the Loaded accessors, OnLoaded and both Load methods; it guards
        ''' _loadedHandler, the _isLoaded update in OnLoaded and the two loading-source references.
        ''' </summary>
        Private _loadedSyncObject As New Object

        Protected _isLoaded As Boolean = False
        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return _isLoaded
            End Get
        End Property

        ''' <summary>
        ''' Loads a DataSet in the background container, one source at a time. A call arriving while
        ''' another source loads becomes pending, waits up to 5000 ms for Loaded, and then continues
        ''' only if no later call has replaced it as pending. A call whose source is already loading
        ''' or pending returns at once. After that, the metadata tables are rebuilt from the source
        ''' and the container receives the data.
        ''' </summary>
        Public Overridable Sub Load(ds As DataSet, ParamArray tableOrder As String())
            If _mainRowContainer IsNot Nothing AndAlso ds IsNot Nothing Then
                Dim e As LoadEventArgs(Of DataSet)
                Dim metadataEnv As IDataEnvironment
                Dim basedOn As Data.ModelTable
                ' Attempt 0 either claims the idle slot or registers as pending and waits; attempt
                ' 1 runs only after that wait and promotes the pending source if it is still this
                ' one. Example: with loads A, B and C in quick succession, A runs, B waits, C
                ' replaces B as pending, so B returns on its second attempt and C loads.
                For attempt = 0 To 1
                    SyncLock _loadedSyncObject
                        If attempt = 0 Then
                            If (_pendingLoadingSource IsNot Nothing AndAlso _pendingLoadingSource.Target Is ds) OrElse
                                (_loadingSource IsNot Nothing AndAlso _loadingSource.Target Is ds) Then
                                Return
                            End If
                            If _loadingSource Is Nothing Then
                                _loadingSource = New WeakReference(ds)
                                _pendingLoadingSource = Nothing
                                Exit For
                            End If
                            _pendingLoadingSource = New WeakReference(ds)
                        Else
                            If _pendingLoadingSource?.Target IsNot ds Then
                                Return
                            End If
                            _loadingSource = _pendingLoadingSource
                            _pendingLoadingSource = Nothing
                            Exit For
                        End If
                    End SyncLock
                    Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
                        Dim waiting = True
                        Dim loadedHandler As EventHandler(Of LoadEventArgs(Of ModelDocument))
                        ' One-shot handler: it unsubscribes itself on the first Loaded and signals
                        ' the wait unless the wait has already timed out. Adding it while the
                        ' document counts as loaded invokes it at once, so in that case the wait
                        ' ends immediately.
                        loadedHandler = Sub(sender As Object, eLoaded As LoadEventArgs(Of ModelDocument))
                                            RemoveHandler Loaded, loadedHandler
                                            SyncLock waitHandle
                                                If waiting Then waitHandle.Set()
                                            End SyncLock
                                        End Sub
                        AddHandler Loaded, loadedHandler
                        ' Gives up after 5000 ms; clearing the flag under the handle's lock keeps
                        ' a late handler from setting a disposed handle.
                        If Not ObroFen.Threading.ThreadPool.WaitOne(waitHandle, 5000) Then
                            SyncLock waitHandle
                                waiting = False
                            End SyncLock
                        End If
                    End Using
                Next
                e = New LoadEventArgs(Of DataSet)(ds)
                OnLoading(e)
                ' Paired with the EndInit in OnLoaded, which runs when the container finishes.
                _supportedMULIds.BeginInit()
                metadataEnv = CreateMetadataEnvironment()
                ' Old metadata tables are removed from Tables before MetadataTables is cleared;
                ' otherwise they would remain in Tables, and AcceptChanges would no longer
                ' recognise them as metadata.
                For Each metadataTable In MetadataTables.Values
                    Tables.RemoveValue(metadataTable)
                Next
                MetadataTables.Clear()
                basedOn = _mainRowContainer.BasedOn
                ' Every top-level source table except the one the container is based on (names
                ' compared case-insensitively) becomes a metadata table.
                For Each dt In GetMainTables(e.Data)
                    If String.Compare(dt.TableName, basedOn.Name, True) <> 0 Then
                        CreateMetadataTable(dt, metadataEnv)
                    End If
                Next
                ' With the default MetadataEnvironment, metadataEnv.Tables is MetadataTables
                ' itself, so this loop copies the new metadata tables into Tables as well.
                If metadataEnv IsNot Nothing Then
                    For Each mt In metadataEnv.Tables.Values
                        Tables.Add(mt)
                    Next
                End If
                _mainRowContainer.Load(e.Data, tableOrder)
            End If
        End Sub

        ''' <summary>
        ''' Custom event. A handler added after the document has loaded is invoked at once with
        ''' fresh LoadEventArgs, outside the lock and with its exceptions ignored, so late
        ''' subscribers still see the load once. Removing a handler resets the field to Nothing once
        ''' no handlers remain. Raising goes through OnLoaded.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("MSDN.Usage", "DL0005: Sync recursion", Justification:="<Ausstehend>")>
        <DeadLockSniffer.IgnoreSyncLockChecker>
        Public Custom Event Loaded As EventHandler(Of LoadEventArgs(Of ModelDocument))
            AddHandler(ByVal value As EventHandler(Of LoadEventArgs(Of ModelDocument)))
                Dim _loaded As Boolean
                SyncLock _loadedSyncObject
                    _loaded = _isLoaded
                    If _loadedHandler Is Nothing Then
                        _loadedHandler = value
                    Else
                        _loadedHandler = CType([Delegate].Combine(_loadedHandler, value), EventHandler(Of LoadEventArgs(Of ModelDocument)))
                    End If
                End SyncLock
                If _loaded AndAlso value IsNot Nothing Then
                    Try
                        value.Invoke(Me, New LoadEventArgs(Of ModelDocument)(Me))
                    Catch
                    End Try
                End If
            End AddHandler

            RemoveHandler(ByVal value As EventHandler(Of LoadEventArgs(Of ModelDocument)))
                ' The Nothing test before the lock only skips needless work; the removal itself
                ' happens under the lock.
                If _loadedHandler IsNot Nothing Then
                    SyncLock _loadedSyncObject
                        _loadedHandler = CType([Delegate].Remove(_loadedHandler, value), EventHandler(Of LoadEventArgs(Of ModelDocument)))
                        If _loadedHandler IsNot Nothing Then
                            Dim invocationList = _loadedHandler.GetInvocationList

                            If invocationList Is Nothing OrElse invocationList.Length = 0 Then
                                _loadedHandler = Nothing
                            End If
                        End If
                    End SyncLock
                End If
            End RemoveHandler

            RaiseEvent(ByVal sender As Object, ByVal e As LoadEventArgs(Of ModelDocument))
                OnLoaded(sender, e)
            End RaiseEvent
        End Event

        ''' <summary>
        ''' Raises Loaded with the document as sender.
        ''' </summary>
        Protected Overridable Sub OnLoaded(e As LoadEventArgs(Of ModelDocument))
            OnLoaded(Me, e)
        End Sub

        ''' <summary>
        ''' Marks the document loaded, ends SupportedMULIds initialization and clears _loadingSource
        ''' when the event belongs to it: event args that are not LoadedEventArgs, LoadedEventArgs
        ''' without a source, or LoadedEventArgs whose source is the recorded target. Handlers are
        ''' taken as a snapshot under the lock and run outside it, so a handler may add or remove
        ''' Loaded handlers while running.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("MSDN.Usage", "DL0005: Sync recursion", Justification:="<Ausstehend>")>
        <DeadLockSniffer.IgnoreSyncLockChecker>
        Protected Overridable Sub OnLoaded(sender As Object, e As LoadEventArgs(Of ModelDocument))
            _supportedMULIds.EndInit()
            Dim invocationList As [Delegate]()
            SyncLock _loadedSyncObject
                _isLoaded = True
                If _loadingSource IsNot Nothing AndAlso
                    (TypeOf e IsNot LoadedEventArgs OrElse
                    CType(e, LoadedEventArgs).Source Is Nothing OrElse
                    CType(e, LoadedEventArgs).Source Is _loadingSource.Target) Then
                    _loadingSource = Nothing
                End If
                invocationList = _loadedHandler?.GetInvocationList
            End SyncLock
            If invocationList IsNot Nothing Then
                Dim i = 0
                Dim cnt = invocationList.Length
                ' Each handler runs even if an earlier one throws. The inner For leaves i at the
                ' failing handler, the Catch steps past it, and the outer loop resumes. Example:
                ' with three handlers where the second throws, the first and third still run.
                Do While (i < cnt)
                    Try
                        For i = i To cnt - 1
                            CType(invocationList(i), EventHandler(Of LoadEventArgs(Of ModelDocument))).Invoke(
                                sender, e)
                        Next
                    Catch caught As Exception
                        i += 1
                    End Try
                Loop
            End If
        End Sub

        ''' <summary>
        ''' Raised by OnLoading for DataSet loads; JSON loads raise LoadingJsonSource instead.
        ''' </summary>
        Public Event Loading As EventHandler(Of LoadEventArgs(Of DataSet))

        ''' <summary>
        ''' Weak references keep the document from holding a source alive; a source that has been
        ''' collected reads as Nothing and then matches no caller.
        ''' </summary>
        Private _loadingSource As WeakReference = Nothing
        Private _pendingLoadingSource As WeakReference = Nothing

        Protected _wehf As New WeakEventHandlerFactory

        ''' <summary>
        ''' A single cached delegate instance, so that code subscribing to row PropertyChanged
        ''' events can later remove the very same delegate.
        ''' </summary>
        Friend ReadOnly _rowPropertyChanged As System.ComponentModel.PropertyChangedEventHandler = AddressOf OnRowPropertyChanged

        ''' <summary>
        ''' Clears IsLoaded and records the new source before raising Loading, so a Loaded raised
        ''' afterwards for an older source does not clear the new source.
        ''' </summary>
        Protected Overridable Sub OnLoading(e As LoadEventArgs(Of DataSet))
            _isLoaded = False
            _loadingSource = New WeakReference(e.Data)
            RaiseEvent Loading(Me, e)
        End Sub

        Public ReadOnly Property LoadThreadState As System.Threading.ThreadState
            Get
                ' Reports Unstarted when there is no container.
                Return If(_mainRowContainer Is Nothing, System.Threading.ThreadState.Unstarted, _mainRowContainer.LoadThreadState)
            End Get
        End Property
#End Region

#Region "Modeldocument"
        ''' <summary>
        '''     Fügt das übergebene Dokument in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="document">Dokument mit den einzufügenden Daten</param>
        Public Sub Merge(document As ModelDocument)
            Merge(document, True)
        End Sub

        ''' <summary>
        '''     Fügt das übergebene Dokument in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="document">Dokument mit den einzufügenden Daten</param>
        ''' <param name="preserveChanges">Gibt an, ob die vorgenommenen Änderungen beibehalten werden sollen</param>
        Public Sub Merge(document As ModelDocument, preserveChanges As Boolean)
            If document IsNot Nothing Then
                ' Merges table by table from the other document's Tables, which includes its
                ' metadata tables.
                Merge(document.Tables, preserveChanges)
            End If
        End Sub

        ''' <summary>
        '''     Fügt das übergebene Dataset in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="ds">DataSet mit den einzufügenden Daten</param>
        Public Sub Merge(ds As System.Data.DataSet)
            Merge(ds, True)
        End Sub

        ''' <summary>
        '''     Fügt das übergebene Dataset in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="ds">DataSet mit den einzufügenden Daten</param>
        ''' <param name="preserveChanges">Gibt an, ob die vorgenommenen Änderungen beibehalten werden sollen</param>
        Public Sub Merge(ds As System.Data.DataSet, preserveChanges As Boolean)
            If ds IsNot Nothing Then
                ' Only top-level tables (those without a nested parent relation) are converted;
                ' the Tables collection of each converted table is then merged.
                For Each mt In (From current In ds.Tables.Cast(Of System.Object).Select(Function(dt) CType(dt, DataTable))
                                Where Not current.ParentRelations.Cast(Of DataRelation).Any(Function(rel) rel.Nested)
                                Let sMt = Runtime.TableBuilder.Convert(current, True)
                                Select sMt).ToArray
                    Merge(mt.Tables, preserveChanges)
                Next
            End If
        End Sub

        ''' <summary>
        '''     Fügt die übergebene Tabelle in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="mt">einzufügende Tabelle</param>
        Public Sub Merge(mt As Data.ModelTable)
            Merge(mt, True)
        End Sub

        ''' <summary>
        '''     Fügt die übergebene Tabelle in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="mt">einzufügende Tabelle</param>
        ''' <param name="preserveChanges">Gibt an, ob die vorgenommenen Änderungen beibehalten werden sollen</param>
        Public Sub Merge(mt As Data.ModelTable, preserveChanges As Boolean)
            ' A table unknown here is created: nested under its parent when that parent already
            ' exists in this document, otherwise as a top-level table. Its columns are copied,
            ' parent relations are recreated where the name is free and both ends exist, and only
            ' rows not marked Deleted are copied. A known table is merged through ModelTable.Merge
            ' with preserveChanges.
            If mt IsNot Nothing AndAlso Me.Tables IsNot Nothing Then
                Dim mtTarget = Me.Tables(mt.Name)
                If mtTarget Is Nothing Then
                    Dim mtParent As Data.ModelTable
                    Dim rParent = mt.Relations.NestedInRelation(mt)
                    mtParent = If(rParent Is Nothing, Nothing, Me.Tables(rParent.ParentTable.Name))
                    mtTarget = If(mtParent Is Nothing,
                        New Data.ModelTable(mt.Name, CType(Me, IDataEnvironment)),
                        New Data.ModelTable(mt.Name, mtParent))
                    For Each column In mt.Columns
                        mtTarget.Columns.Add(column.Copy())
                    Next
                    ' Relations whose parent table or parent column is missing here are skipped
                    ' without error.
                    For Each r In mt.ParentRelations
                        If Me.Relations.Relation(r.Name) Is Nothing Then
                            mtParent = Me.Tables(r.ParentTable.Name)
                            If mtParent IsNot Nothing Then
                                Dim parentColumn = mtParent.Columns(r.ParentColumn.Name)
                                If parentColumn IsNot Nothing Then
                                    Me.Relations.Add(New ModelRelation(r.Name, parentColumn, mtTarget.Columns(r.ChildColumn.Name), r.Nested))
                                End If
                            End If
                        End If
                    Next
                    Me.Tables.Add(mtTarget)
                    For Each sourceRow As ModelRow In mt._rows
                        If sourceRow.State <> DataRowState.Deleted Then
                            Dim r = CType(mtTarget.NewRow, ModelRow)
                            r.ItemArray = sourceRow.ItemArray
                            mtTarget.AddRow(r)
                        End If
                    Next
                Else
                    mtTarget.Merge(mt, preserveChanges)
                End If
            End If
        End Sub

        ''' <summary>
        '''     Fügt die übergebenen Tabellen in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="tables">einzufügende Tabellen</param>
        Public Sub Merge(tables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList)
            Merge(tables, True)
        End Sub

        ''' <summary>
        '''     Fügt die übergebene Tabelle in die bestehenden Daten ein
        ''' </summary>
        ''' <param name="tables">einzufügende Tabellen</param>
        ''' <param name="preserveChanges">Gibt an, ob die vorgenommenen Änderungen beibehalten werden sollen</param>
        Public Sub Merge(tables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList, preserveChanges As Boolean)
            If tables IsNot Nothing Then
                ' Tables are merged in ascending Rank. Because a new table is nested only under a
                ' parent already present, this order decides whether a child table finds its
                ' parent.
                For Each mt In (From item As Data.ModelTable In tables.Values Order By item.Rank).ToArray
                    Merge(mt, preserveChanges)
                Next
            End If
        End Sub

        ''' <summary>
        '''     Liefert die Metadaten der eigenen Konfiguration
        ''' </summary>
        Public ReadOnly Property MetadataTables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList Implements IDataEnvironment.MetadataTables
            Get
                ' MetadataTables, Tables, Relations, ValueLists and IndexContainer all come from
                ' the container and are Nothing without one.
                Return _mainRowContainer?.MetadataTables
            End Get
        End Property

        ''' <summary>
        ''' Splits a separator-joined string: trailing separators are removed, then at most one
        ''' leading separator, then the rest is split. Example: "¤A¤B¤¤" gives A and B, and "A¤¤B"
        ''' gives A, an empty string and B. Nothing, "" or a string of separators gives an empty
        ''' array.
        ''' </summary>
        Protected Function SplitBer(ber As String) As String()
            If Not String.IsNullOrEmpty(ber) Then
                If ber.EndsWith("¤") Then
                    ber = ber.TrimEnd("¤"c)
                End If
                If ber.StartsWith("¤") Then
                    ber = ber.Substring(1)
                End If
            End If
            If String.IsNullOrEmpty(ber) Then
                Return New String() {}
            End If
            Return ber.Split("¤"c)
        End Function

        ''' <summary>
        ''' Splits like SplitBer, then cuts each part into an id of idLength characters with
        ''' trailing spaces removed, plus the remainder. Example with idLength 4: "AB  xyz" gives
        ''' ("AB", "xyz") and "AB" gives ("AB", Nothing). Empty parts keep the default tuple, with
        ''' both items Nothing.
        ''' </summary>
        Protected Shared Function SplitIdBer(idBer As String, idLength As Integer) As (String, String)()
            If Not String.IsNullOrEmpty(idBer) Then
                If idBer.EndsWith("¤") Then
                    idBer = idBer.TrimEnd("¤"c)
                End If
                If idBer.StartsWith("¤") Then
                    idBer = idBer.Substring(1)
                End If
            End If
            If String.IsNullOrEmpty(idBer) Then
                Return New (String, String)() {}
            End If
            Dim parts = idBer.Split("¤"c)
            Dim upperBound = parts.Length - 1
            ' The result has one slot per part, so its positions line up with the positions of the
            ' parts.
            Dim result(upperBound) As (String, String)
            For i = 0 To upperBound
                Dim part = parts(i)
                If Not String.IsNullOrEmpty(part) Then
                    If part.Length > idLength Then
                        result(i) = (part.Substring(0, idLength).TrimEnd, part.Substring(idLength))
                    Else
                        result(i) = (part.TrimEnd, Nothing)
                    End If
                End If
            Next
            Return result
        End Function

        ''' <summary>
        '''     Stellt die MULIds dar, für welche hier auch Daten geladen wurden.
        ''' </summary>
        ''' <remarks>
        '''     Das Beziehen von Daten betrifft sowohl die Tabellen-Konfigurationen als auch die Datatables selber. 
        '''     Vorrangig kann damit die Signierfähigkeit aller Nutzdaten gemeint sein, welche der Konfiguration untergeordnet sind.
        ''' </remarks>
        Public ReadOnly Property SupportedMULIds As ObroFen.Collections.MULIdCollection
            Get
                Return _supportedMULIds
            End Get
        End Property

        Public ReadOnly Property Tables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList Implements IDataEnvironment.Tables
            Get
                Return _mainRowContainer?.Tables
            End Get
        End Property

        ''' <summary>
        ''' Tables that have no parent table; an empty array without a container.
        ''' </summary>
        Public ReadOnly Property MainTables As ModelTable()
            Get
                If _mainRowContainer Is Nothing Then Return New ModelTable() {}
                Return (From mt As ModelTable In Tables.Values Where mt.ParentTable Is Nothing Select mt).ToArray
            End Get
        End Property

        ''' <summary>
        ''' The container itself when it is a ModelTable, otherwise the table it is based on.
        ''' </summary>
        Public ReadOnly Property MainTable As ModelTable
            Get
                Dim _mainTable As ModelTable
                If TypeOf _mainRowContainer Is ModelTable Then
                    _mainTable = DirectCast(_mainRowContainer, ModelTable)
                Else
                    _mainTable = CType(_mainRowContainer?.BasedOn, ModelTable)
                End If
                Return _mainTable
            End Get
        End Property

        ''' <summary>
        ''' The container when it is a ModelView, otherwise the default view of the container taken
        ''' as a table.
        ''' </summary>
        Public ReadOnly Property MainView As ModelView
            Get
                Dim _mainView As ModelView
                If TypeOf _mainRowContainer Is ModelView Then
                    _mainView = CType(_mainRowContainer, ModelView)
                Else
                    _mainView = CType(_mainRowContainer, ModelTable)?.DefaultView
                End If
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property Relations As ModelRelationCollection Implements IDataEnvironment.Relations
            Get
                Return _mainRowContainer?.Relations
            End Get
        End Property


        Public Overridable Function ToDataSet(Optional allTables As Boolean = False) As DataSet
            ' With allTables, the DataSets of all top-level tables are merged into one; otherwise
            ' only the container's data is exported, and an empty DataSet is returned when there
            ' is no container.
            If allTables Then
                Dim _ds As New DataSet
                For Each t In Me.Tables.Values
                    If t.ParentTable Is Nothing Then
                        _ds.Merge(t.ToDataSet)
                    End If
                Next
                Return _ds
            Else
                Return If(_mainRowContainer Is Nothing, New DataSet, _mainRowContainer.ToDataSet)
            End If
        End Function

        Public Overridable Function ToDataSet(converter As ModelRowContainer.ToDataTableConverter) As DataSet
            If _mainRowContainer IsNot Nothing Then
                Return _mainRowContainer.ToDataSet(converter)
            End If
            Return New DataSet
        End Function

        Public ReadOnly Property UserDatAen As ModelView
            Get
                ' A Static local in an instance property belongs to the instance, so each document
                ' caches its own view. The cache is rebuilt while it is Nothing or empty, from the
                ' first main row's detail view for the relation that nests USERDATAENIDBER; until
                ' that succeeds, the old view or Nothing is returned.
                Static userDatAenView As ModelView = Nothing
                If userDatAenView Is Nothing OrElse userDatAenView.Rows.Count = 0 Then
                    Dim _mainTable = MainTable
                    If _mainTable IsNot Nothing AndAlso _mainTable._rows.Count > 0 Then
                        Dim _detailTable = _mainTable.Tables("USERDATAENIDBER")
                        If _detailTable IsNot Nothing Then
                            Dim _relation = _detailTable.NestedInRelation
                            If _relation IsNot Nothing Then
                                userDatAenView = CType(_mainTable._rows(0).DetailViews(_relation.Name), ModelView)
                                Return userDatAenView
                            End If
                        End If
                    End If
                End If
                Return userDatAenView
            End Get
        End Property

        Public ReadOnly Property UserDatZu As ModelView
            Get
                ' Same per-document caching as UserDatAen, for the table USERDATZUIDBER.
                Static userDatZuView As ModelView = Nothing
                If userDatZuView Is Nothing OrElse userDatZuView.Rows.Count = 0 Then
                    Dim _mainTable = MainTable
                    If _mainTable IsNot Nothing AndAlso _mainTable._rows.Count > 0 Then
                        Dim _detailTable = _mainTable.Tables("USERDATZUIDBER")
                        If _detailTable IsNot Nothing Then
                            Dim _relation = _detailTable.NestedInRelation
                            If _relation IsNot Nothing Then
                                userDatZuView = CType(_mainTable._rows(0).DetailViews(_relation.Name), ModelView)
                                Return userDatZuView
                            End If
                        End If
                    End If
                End If
                Return userDatZuView
            End Get
        End Property

        Public ReadOnly Property ValueLists As ObroFen.Collections.ValueLists Implements IDataEnvironment.ValueLists
            Get
                Return _mainRowContainer?.ValueLists
            End Get
        End Property

        Public Sub WaitUntilLoaded()
            ' Waits up to 5000 ms and discards the outcome.
            WaitUntilLoaded(5000)
        End Sub

        ''' <summary>
        ''' Returns True at once when already loaded. A GUI-compatible document on an STA thread
        ''' pumps a dispatcher instead of blocking, so work that the load posts to that thread can
        ''' still run. In every other case the thread blocks on a handle that a Loaded handler sets,
        ''' and -1 passed to WaitOne waits forever.
        ''' </summary>
        Public Function WaitUntilLoaded(millisecondsTimeout As Integer) As Boolean
            Dim signaled As Boolean
            If _isLoaded Then
                Return True
            End If
            If IsGUICompatible Then
                ' On an STA thread the current thread's dispatcher is pumped (none where WPF is absent, as
                ' under Mono, whose Dispatcher never returns from Invoke), otherwise the one supplied
                ' through IGUIDataEnvironment.
                Dim dispatcher = If(System.Threading.Thread.CurrentThread.GetApartmentState = System.Threading.ApartmentState.STA,
                                    If(Threading.Parallel._wpfPresent, System.Windows.Threading.Dispatcher.CurrentDispatcher, Nothing),
                                    TryCast(Me, Interfaces.IGUIDataEnvironment)?.Dispatcher)
                If dispatcher IsNot Nothing Then
                    ' The deadline is in UTC; a negative timeout uses DateTime.MaxValue, so there
                    ' is no deadline.
                    Dim timeout = If(millisecondsTimeout >= 0, DateTime.UtcNow.AddMilliseconds(millisecondsTimeout), DateTime.MaxValue)
                    Do While Not _isLoaded AndAlso DateTime.UtcNow < timeout
                        ' Invoking at SystemIdle priority from the dispatcher's own thread returns
                        ' only after queued work of higher priority has run, and each round sleeps
                        ' 1 ms, so the loop keeps the thread's queue moving while it polls
                        ' _isLoaded.
                        dispatcher.Invoke(System.Windows.Threading.DispatcherPriority.SystemIdle, New Action(Sub() System.Threading.Thread.Sleep(1)))
                    Loop
                    ' True when the loop ended before the deadline, that is, when loading finished
                    ' in time.
                    Return DateTime.UtcNow < timeout
                End If
            End If
            ' signaled is True during the wait so that the handler sets the handle; after a
            ' timeout it becomes False and the handler no longer touches the handle.
            signaled = True
            Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
                Dim loadedHandler As EventHandler(Of LoadEventArgs(Of ModelDocument)) =
                    Sub(sender As Object, e As LoadEventArgs(Of ModelDocument))
                        SyncLock waitHandle
                            If signaled Then waitHandle.Set()
                        End SyncLock
                    End Sub
                Try
                    ' Adding a Loaded handler to a loaded document invokes it at once, so a load
                    ' that finishes between the _isLoaded check and this line still signals.
                    AddHandler Loaded, loadedHandler
                    signaled = waitHandle.WaitOne(millisecondsTimeout)
                Finally
                    RemoveHandler Loaded, loadedHandler
                    ' Taking and releasing the handle's lock waits until any handler already
                    ' inside its SyncLock has left, before the Using block disposes the handle.
                    If Not signaled Then
                        System.Threading.Monitor.Enter(waitHandle)
                        System.Threading.Monitor.Exit(waitHandle)
                    End If
                End Try
            End Using
            Return signaled
        End Function

#End Region

#Region "INDEXING"
        ''' <summary>
        ''' Overridable; when it returns True, WaitUntilLoaded pumps a dispatcher instead of
        ''' blocking.
        ''' </summary>
        Public Overridable ReadOnly Property IsGUICompatible As Boolean Implements Interfaces.IDataEnvironment.IsGUICompatible
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property IndexContainer As IndexContainer Implements IDataEnvironment.IndexContainer
            Get
                Return _mainRowContainer?.IndexContainer
            End Get
        End Property
#End Region

#Region "Validation"
        Protected Overridable Sub OnRowPropertyChanged(row As ModelRowBase, e As System.ComponentModel.PropertyChangedEventArgs)
            ' Only the ComponentModel subclass is passed on; plain PropertyChangedEventArgs are
            ' dropped.
            If TypeOf e Is ComponentModel.PropertyChangedEventArgs Then
                RaiseEvent RowPropertyChanged(row, CType(e, ComponentModel.PropertyChangedEventArgs))
            End If
        End Sub

        Public Event RowPropertyChanged As RowPropertyChangedEventHandler

        ''' <summary>
        ''' Empty hooks for derived documents: AppendRequests, BeginValidate, EndValidate and
        ''' Validate(vc) do nothing here.
        ''' </summary>
        Protected Friend Overridable Sub AppendRequests(vc As ValidationContext, knnnRC As KNNN.IKNNNRequestCollector)
        End Sub

        Protected Friend Overridable Sub BeginValidate(vc As ValidationContext, ByRef endValidateSupported As Boolean)
        End Sub

        <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
        Private Function CreateValidationContext() As ValidationContext
            ' Uses the registered request collector factory, or has ValidationHelper create one,
            ' and calls it with Firm and Context; the context also receives the document, its
            ' culture object and Hidden.
            Dim factory = If(ValidationHelper.RequestCollectorFactory, ValidationHelper.GetOrCreateRequestCollectorFactory(Nothing))
            Return New ValidationContext(factory.Invoke(Firm, Context), New List(Of ValidationResultStruct), Me, CurrentCultureCore, Hidden)
        End Function

        Protected Friend Overridable Sub EndValidate(vc As ValidationContext)
        End Sub

        Protected Friend Overridable Sub OnFailure(validationContext As ValidationContext, request As Request)
            ' Adds a result of the request's message type, using the localized errFieldNotEmpty
            ' text in the context's culture, formatted with the request's reference id and a fixed
            ' identifier; the row's object identifier and the request's column locate the result.
            Dim message = String.Format(Validation.ValidationContext.locRM.GetString("errFieldNotEmpty", validationContext.CultureInfo), request.GetRefId(validationContext.RequestCollector), "f24ec535-13d8-49c3-ab98-6d7c8ac7df8b")
            validationContext.ValidationResults.Add(New ValidationResultStruct(request.MessageType, message, request.Row.ObjectIdentifier, request.Column))
        End Sub

        ''' <summary>
        ''' Flags every main-table row whose string primary key ends with a space. A Nothing key
        ''' counts as empty and passes, and key columns that are not string columns are not checked.
        ''' </summary>
        Protected Friend Overridable Sub ValidatePkey(validationContext As ValidationContext)
            Dim _mainTable = MainTable
            Dim pkColumn = _mainTable.PrimaryKeyColumn
            If TypeOf pkColumn Is Data.Generic.ModelColumn(Of String) Then
                Dim stringColumn = CType(pkColumn, Data.Generic.ModelColumn(Of String))
                For i = 0 To _mainTable._rows.Count - 1
                    If If(_mainTable._rows(i).Get(Of String)(stringColumn), String.Empty).EndsWith(" ") Then
                        validationContext.ValidationResults.Add(New ValidationResultStruct(enumMessageType.Error, Validation.ValidationContext.locRM.GetString("errPkeyTrailingSpace", validationContext.CultureInfo), _mainTable._rows(i).ObjectIdentifier, stringColumn))
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Returns the result list of a newly created ValidationContext as it stands once
        ''' construction returns. Any exception becomes a single Error result naming the first main
        ''' row's key, the Context and the exception text. When the ETW source is enabled and the
        ''' main table has rows, start and end events frame the run, and the end event is written
        ''' only when a start event was.
        ''' </summary>
        Public Function Validate() As List(Of ValidationResultStruct)
            Dim results As List(Of ValidationResultStruct)
            Dim methodInfo As ETWLogging.RalsaliaEventSource.MethodInfo = Nothing
            If DirectCast(ETWLogging.RalsaliaEventSource.Instance, System.Diagnostics.Tracing.EventSource).IsEnabled() AndAlso MainTable.Rows.Count > 0 Then
                Dim key = CStr(MainTable.Rows(0)(MainTable.GetKeyColumn()))
                methodInfo = ETWLogging.RalsaliaEventSource.Instance.ValidStartValidation(Firm, Context, key)
            End If
            Try
                results = CreateValidationContext().ValidationResults
            Catch ex As Exception
                Dim key = If(MainTable.Rows.Count > 0, CStr(MainTable.Rows(0)(MainTable.GetKeyColumn())), Nothing)
                results = New List(Of ValidationResultStruct) From {
                    New ValidationResultStruct(enumMessageType.Error, String.Format("Exception in validaton for {0} (Kontext={1}): {2}", key, Context, ex.ToString), Nothing, Nothing)}
            End Try
            If methodInfo IsNot Nothing Then
                ETWLogging.RalsaliaEventSource.Instance.ValidEndValidation(CLng(methodInfo.Duration()))
            End If
            Return results
        End Function

        Protected Friend Overridable Sub Validate(vc As ValidationContext)
        End Sub
#End Region

#Region "Values"
        Default Public Property Value(tableName As String, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional rowFilters As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
            Get
                ' Shorthand with rowIndex -1; the rowFilters argument is passed on as the
                ' expressions of the overloads.
                Return Me(tableName, -1, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes)
            End Get
            Set(value As Object)
                Me(tableName, -1, columnName, insteadOfDbNull, format, rowFilters, parentRowIndexes) = value
            End Set
        End Property

        Default Public Property Value(tableName As String, rowIndex As Integer, columnName As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional expressions As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
            Get
                Return Me(tableName, rowIndex, columnName, "", insteadOfDbNull, format, expressions, parentRowIndexes)
            End Get
            Set(value As Object)
                Me(tableName, rowIndex, columnName, "", insteadOfDbNull, format, expressions, parentRowIndexes) = value
            End Set
        End Property

        Default Public Property Value(tableName As String, rowIndex As Integer, columnName As String, culture As String, Optional insteadOfDbNull As Object = Nothing, Optional format As String = Nothing, Optional expressions As Dictionary(Of String, String) = Nothing, Optional parentRowIndexes As Dictionary(Of String, Integer) = Nothing) As Object
            Get
                ' Looks up the table and column by name and reads through GetValue. A Nothing
                ' result becomes insteadOfDbNull, or the column default when that is also Nothing.
                ' Otherwise a given format is applied with String.Format, in the expanded culture
                ' when one is named. Example: format "{0:N2}" on 3.5 in an English culture gives
                ' "3.50".
                Dim _mt = CType(Tables(tableName), ModelTable)
                Dim column = _mt?.Columns(columnName)
                Dim result = GetValue(Me, _mt, column, rowIndex, expressions, parentRowIndexes)
                If result Is Nothing Then
                    result = If(insteadOfDbNull, column?.DefaultValue)
                    Return result
                Else
                    If result IsNot Nothing AndAlso format <> "" Then
                        If culture <> "" Then
                            result = String.Format(New CultureInfo(Lib04.Globalization.CultureManager.ExpandCulture(culture)), format, result)
                        Else
                            result = String.Format(format, result)
                        End If
                    End If
                    Return result
                End If
            End Get
            Set(value As Object)
                Dim _mt = CType(Tables(tableName), ModelTable)
                Dim column = _mt?.Columns(columnName)
                ' Writes through SetValue, which can create the rows needed to hold the value.
                SetValue(Me, _mt, column, value, rowIndex, expressions, parentRowIndexes)
            End Set
        End Property

        ''' <summary>
        ''' Reads the column from the row that GetCurrentRow selects, or returns the column default
        ''' when no row matches; the column must belong to mt, otherwise ArgumentException is
        ''' thrown.
        ''' </summary>
        Public Shared Function GetValue(md As ModelDocument, mt As ModelTable, column As ModelColumn, Optional rowIndex As Integer = -1, Optional expressions As IDictionary(Of String, String) = Nothing, Optional parentRowIndexes As IDictionary(Of String, Integer) = Nothing) As Object
            If mt Is Nothing Then
                Throw New ArgumentNullException("mt")
            End If
            If column Is Nothing Then
                Throw New ArgumentNullException("column")
            End If
            If column.Container IsNot mt Then
                Throw New ArgumentException("Column is not within the mt.ColumnCollection.")
            End If
            Dim row = GetCurrentRow(mt, rowIndex, expressions, parentRowIndexes, enumDataDirection.Read)
            If row IsNot Nothing Then
                Return row(column)
            End If
            Return column.DefaultValue
        End Function

        ''' <summary>
        ''' Writes into the row that GetCurrentRow selects in write mode. Every write-mode path
        ''' returns a row, creating missing ones, so the value is stored.
        ''' </summary>
        Public Shared Sub SetValue(md As ModelDocument, mt As ModelTable, column As ModelColumn, value As Object, Optional rowIndex As Integer = -1, Optional expressions As IDictionary(Of String, String) = Nothing, Optional parentRowIndexes As IDictionary(Of String, Integer) = Nothing)
            If mt Is Nothing Then
                Throw New ArgumentNullException("mt")
            End If
            If column Is Nothing Then
                Throw New ArgumentNullException("column")
            End If
            If column.Container IsNot mt Then
                Throw New ArgumentException("Column is not within the mt.ColumnCollection.")
            End If
            Dim row = GetCurrentRow(mt, rowIndex, expressions, parentRowIndexes, enumDataDirection.Write)
            If row IsNot Nothing Then
                row(column) = value
            End If
        End Sub

        ''' <summary>
        ''' Typed variant: the table is taken from the column's container, which must be a
        ''' ModelTable.
        ''' </summary>
        Public Shared Function GetValue(Of T)(md As ModelDocument, column As Data.Generic.ModelColumn(Of T), Optional rowIndex As Integer = -1, Optional expressions As IDictionary(Of String, String) = Nothing, Optional parentRowIndexes As IDictionary(Of String, Integer) = Nothing) As T
            If column Is Nothing Then
                Throw New ArgumentNullException("column")
            End If
            If Not TypeOf column.Container Is ModelTable Then
                Throw New ArgumentException("Column is not within the columnCollection of a ModelTable.")
            End If
            Dim row = GetCurrentRow(CType(column.Container, ModelTable), rowIndex, expressions, parentRowIndexes, enumDataDirection.Read)
            If row IsNot Nothing Then
                Return row.Get(Of T)(column)
            End If
            Return column.DefaultValue
        End Function

        Public Shared Sub SetValue(Of T)(md As ModelDocument, column As Data.Generic.ModelColumn(Of T), value As T, Optional rowIndex As Integer = -1, Optional expressions As IDictionary(Of String, String) = Nothing, Optional parentRowIndexes As IDictionary(Of String, Integer) = Nothing)
            If column Is Nothing Then
                Throw New ArgumentNullException("column")
            End If
            If Not TypeOf column.Container Is ModelTable Then
                Throw New ArgumentException("Column is not within the columnCollection of a ModelTable.")
            End If
            Dim row = GetCurrentRow(CType(column.Container, ModelTable), rowIndex, expressions, parentRowIndexes, enumDataDirection.Write)
            If row IsNot Nothing Then
                row(CType(column, ModelColumn)) = value
            End If
        End Sub

        ''' <summary>
        ''' Registers row in the match trie only when its parent row is already registered, so a row
        ''' matches only if its whole chain of ancestors matched. The row becomes a child of its
        ''' parent's match node, and its top-level entry under -1 stores that node index so its own
        ''' children can find it. Returns the node index, or -1 for a null row or an unmatched
        ''' parent.
        ''' </summary>
        Private Shared Function AddMatch(matches As ObroFen.Collections.Generic.Trie(Of ModelRow, Integer), row As ModelRow) As Integer
            If row IsNot Nothing Then
                Dim hash = row.GetHashCode
                Dim parentIndex = matches.TryIndexOf(-1, row.ParentRow)
                If parentIndex >= 0 Then
                    Dim parentMatch = matches.Value(parentIndex)
                    Dim index = matches.IndexOf(parentMatch, row, hash)
                    matches.Value(matches.IndexOf(-1, row, hash)) = index
                    Return index
                End If
            End If
            Return -1
        End Function

        ''' <summary>
        ''' Builds one selector: the table, an optional filter registered on the table as a
        ''' row-filter expression, the requested row index, and -1 as the first match not yet found.
        ''' </summary>
        Private Shared Function CreatePathItem(mt As ModelTable, expression As String, rowIndex As Integer) As (ModelTable, RowFilterExpression, Integer, Integer)
            Dim item As (ModelTable, RowFilterExpression, Integer, Integer) = Nothing
            item.Item1 = mt
            If Not String.IsNullOrEmpty(expression) Then
                item.Item2 = CType(mt.AddExpression(RowFilterExpression.CreateRowFilterExpression(CType(mt, ModelRowContainer), expression, True)), RowFilterExpression)
            End If
            item.Item3 = rowIndex
            item.Item4 = -1
            Return item
        End Function

        ''' <summary>
        ''' Finds the row a value access addresses. Without filters and row indexes, this is the
        ''' table's current row. Otherwise the selector path is walked from the root table down to
        ''' mt, keeping only rows whose parent matched one level up, and the first match at mt's
        ''' level is returned. In write mode a missing chain is created, from the deepest matched
        ''' ancestor or from a new root row down to mt.
        ''' </summary>
        Private Shared Function GetCurrentRow(mt As ModelTable, rowIndex As Integer, expressions As IDictionary(Of String, String), parentRowIndexes As IDictionary(Of String, Integer), dataDirection As enumDataDirection) As ModelRow
            Dim level As Integer
            Dim parentMatch As Integer
            Dim row As ModelRow = Nothing
            If expressions Is Nothing OrElse expressions.Count = 0 Then
                If parentRowIndexes Is Nothing OrElse parentRowIndexes.Count = 0 Then
                    If rowIndex < 0 Then
                        row = CType(mt.DefaultCurrencyManager.Current, ModelRow)
                        ' Fast path; in write mode with no current row, execution falls through so
                        ' that a row gets created.
                        If row IsNot Nothing OrElse dataDirection <> enumDataDirection.Write Then
                            Return row
                        End If
                    End If
                End If
            End If
            Dim useCurrent = True
            Dim candidate As ModelRow
            Dim matchIndex As Integer
            ' Trie of matched rows whose key paths follow the ancestry, so a node index identifies
            ' one matched row under one matched parent.
            Dim matches As New ObroFen.Collections.Generic.Trie(Of ModelRow, Integer)(-1, 32, Nothing)
            Dim selectors = GetSelectors(mt, rowIndex, expressions, parentRowIndexes)
            ' Seeds the entry for vbNullModelRow with value 0, giving AddMatch a parent match to
            ' find at the top of the path.
            matches.Value(matches.IndexOf(-1, vbNullModelRow)) = 0
            ' Runs from the last selector, the topmost ancestor, down to item 0, which is mt;
            ' candidates at each level match only when their parent matched one level up.
            For i = selectors.Count - 1 To 0 Step -1
                mt = selectors.Items(i).Item1
                rowIndex = selectors.Items(i).Item3
                If selectors.Items(i).Item2 IsNot Nothing Then
                    ' With a filter, the candidates are the rows that the expression's index
                    ' returns for True, or all rows when no index exists; rowIndex then counts
                    ' within those candidates.
                    Dim rows = If(mt.IndexContainer.GetIndex(New ModelColumn() {selectors.Items(i).Item2})?(New Object() {True}), mt.Rows)
                    If rowIndex < 0 Then
                        For Each candidate In rows
                            matchIndex = AddMatch(matches, candidate)
                            If matchIndex >= 0 Then
                                If i = 0 Then
                                    Return candidate
                                End If
                                ' Item4 keeps the first match found at this level; write mode uses
                                ' it as the anchor for new rows.
                                If selectors.Items(i).Item4 = -1 Then
                                    selectors.Items(i).Item4 = matchIndex
                                End If
                            End If
                        Next
                    ElseIf rows.Count > rowIndex Then
                        candidate = CType(rows(rowIndex), ModelRow)
                        matchIndex = AddMatch(matches, candidate)
                        If matchIndex >= 0 Then
                            If i = 0 Then
                                Return candidate
                            End If
                            If selectors.Items(i).Item4 = -1 Then
                                selectors.Items(i).Item4 = matchIndex
                            End If
                        End If
                    End If
                    ' Once a level has used a filter or an index, lower levels without one scan
                    ' all rows instead of taking the current row.
                    useCurrent = False
                ElseIf rowIndex >= 0 Then
                    If mt.Rows.Count > rowIndex Then
                        candidate = CType(mt.Rows(rowIndex), ModelRow)
                        matchIndex = AddMatch(matches, candidate)
                        If matchIndex >= 0 Then
                            If i = 0 Then
                                Return candidate
                            End If
                            If selectors.Items(i).Item4 = -1 Then
                                selectors.Items(i).Item4 = matchIndex
                            End If
                        End If
                    End If
                    useCurrent = False
                ElseIf useCurrent Then
                    ' While no level above had a filter or index, the currency manager's current
                    ' row stands for this level.
                    candidate = CType(mt.DefaultCurrencyManager.Current, ModelRow)
                    matchIndex = AddMatch(matches, candidate)
                    If matchIndex >= 0 Then
                        If i = 0 Then
                            Return candidate
                        End If
                        If selectors.Items(i).Item4 = -1 Then
                            selectors.Items(i).Item4 = matchIndex
                        End If
                    End If
                Else
                    For Each candidate In mt.Rows
                        matchIndex = AddMatch(matches, candidate)
                        If matchIndex >= 0 Then
                            If i = 0 Then
                                Return candidate
                            End If
                            If selectors.Items(i).Item4 = -1 Then
                                selectors.Items(i).Item4 = matchIndex
                            End If
                        End If
                    Next
                End If
            Next
            ' Write mode with no match at mt: the anchor is the nearest ancestor level, searching
            ' upward from 1, that found a match.
            If dataDirection = enumDataDirection.Write Then
                For j = 1 To selectors.Count - 1
                    parentMatch = selectors.Items(j).Item4
                    If parentMatch <> -1 Then
                        row = matches.Key(parentMatch)
                        level = j
                        Exit For
                    End If
                Next
                ' No ancestor matched, so a new root row with an empty PKEY is made on the topmost
                ' table, passed through its filter's InitRow if there is one, added and registered
                ' as a match.
                If row Is Nothing Then
                    level = selectors.Count - 1
                    mt = selectors.Items(level).Item1
                    row = CType(mt.NewRow(), ModelRow)
                    row("PKEY") = ""
                    selectors.Items(level).Item2?.InitRow(row)
                    mt.AddRow(row)
                    parentMatch = AddMatch(matches, row)
                End If
                ' From the level below the anchor down to mt, child rows are created with a new
                ' GUID key, REFPKEY set to the parent's PKEY, and IDX set to the table's row
                ' count. At a level with a row index, rows are added until the anchor has more
                ' matched children than that index. Example: rowIndex 2 with no existing children
                ' adds three rows (counts 1, 2, 3), and the third row is used.
                For k = level - 1 To 0 Step -1
                    Dim refPKey = CStr(row("PKEY"))
                    rowIndex = selectors.Items(k).Item3
                    Do
                        mt = selectors.Items(k).Item1
                        row = CType(mt.NewRow(), ModelRow)
                        row("PKEY") = Guid.NewGuid.ToString("N")
                        row("REFPKEY") = refPKey
                        ' IDX counts all rows of the table, not only those under this parent.
                        row("IDX") = mt.Rows.Count
                        selectors.Items(k).Item2?.InitRow(row)
                        mt.AddRow(row)
                        matchIndex = AddMatch(matches, row)
                    Loop While rowIndex >= 0 AndAlso matches.Count(parentMatch) <= rowIndex
                    ' The node of the last created row becomes the parent anchor for the next
                    ' level down.
                    parentMatch = matchIndex
                Next
                Return row
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Builds the path from mt up through LogicalParent to the root. Item 0 is mt with the
        ''' given rowIndex; later items are ancestors with the index named for them in
        ''' parentRowIndexes, or -1. Filters are taken from expressions by table name.
        ''' </summary>
        Private Shared Function GetSelectors(mt As ModelTable, rowIndex As Integer, expressions As IDictionary(Of String, String), parentRowIndexes As IDictionary(Of String, Integer)) As ObroFen.Collections.Generic.ArrayBufferStruct(Of (ModelTable, RowFilterExpression, Integer, Integer))
            Dim selectors As ObroFen.Collections.Generic.ArrayBufferStruct(Of (ModelTable, RowFilterExpression, Integer, Integer)) = Nothing
            Dim expression As String = Nothing
            selectors.Add(CreatePathItem(mt, If(expressions IsNot Nothing AndAlso expressions.TryGetValue(mt.Name, expression), expression, Nothing), rowIndex))
            ' Ancestors start without a row index; only parentRowIndexes can give them one.
            rowIndex = -1
            Do
                mt = CType(mt.LogicalParent, ModelTable)
                If mt Is Nothing Then
                    Exit Do
                End If
                Dim tableName = mt.Name
                If expressions IsNot Nothing AndAlso Not expressions.TryGetValue(tableName, expression) Then
                    expression = Nothing
                End If
                ' TryGetValue sets rowIndex to 0 when the name is missing, so it is set back to
                ' -1; otherwise the first row would be forced for that ancestor.
                If parentRowIndexes IsNot Nothing AndAlso Not parentRowIndexes.TryGetValue(tableName, rowIndex) Then
                    rowIndex = -1
                End If
                selectors.Add(CreatePathItem(mt, expression, rowIndex))
            Loop
            Return selectors
        End Function
#End Region

#Region "JSON"
        Public Sub Load(source As String, ParamArray tableOrder As String())
            ' Parses the text first; invalid JSON makes JToken.Parse throw before anything
            ' changes.
            Load(Newtonsoft.Json.Linq.JToken.Parse(source), tableOrder)
        End Sub

        Public Sub Load(source As Newtonsoft.Json.Linq.JToken, ParamArray tableOrder As String())
            Dim jsonSource = New DataSource.JSONProvider.Source(source)
            Load(jsonSource, tableOrder)
        End Sub

        ''' <summary>
        ''' Same handling of competing loads, metadata rebuild and container hand-off as
        ''' Load(DataSet), but for a JSON source and with LoadingJsonSource raised instead of
        ''' Loading.
        ''' </summary>
        Protected Overridable Sub Load(source As DataSource.JSONProvider.Source, ParamArray tableOrder As String())
            If _mainRowContainer IsNot Nothing AndAlso source IsNot Nothing Then
                Dim e As LoadEventArgs(Of DataSource.JSONProvider.Source)
                Dim metadataEnv As IDataEnvironment
                Dim basedOn As Data.ModelTable
                For attempt = 0 To 1
                    SyncLock _loadedSyncObject
                        If attempt = 0 Then
                            If (_pendingLoadingSource IsNot Nothing AndAlso _pendingLoadingSource.Target Is source) OrElse
                                (_loadingSource IsNot Nothing AndAlso _loadingSource.Target Is source) Then
                                Return
                            End If
                            If _loadingSource Is Nothing Then
                                _loadingSource = New WeakReference(source)
                                _pendingLoadingSource = Nothing
                                Exit For
                            End If
                            _pendingLoadingSource = New WeakReference(source)
                        Else
                            If _pendingLoadingSource?.Target IsNot source Then
                                Return
                            End If
                            _loadingSource = _pendingLoadingSource
                            _pendingLoadingSource = Nothing
                            Exit For
                        End If
                    End SyncLock
                    Using waitHandle As New System.Threading.EventWaitHandle(False, System.Threading.EventResetMode.AutoReset)
                        Dim waiting = True
                        Dim loadedHandler As EventHandler(Of LoadEventArgs(Of ModelDocument))
                        loadedHandler = Sub(sender As Object, eLoaded As LoadEventArgs(Of ModelDocument))
                                            RemoveHandler Loaded, loadedHandler
                                            SyncLock waitHandle
                                                If waiting Then waitHandle.Set()
                                            End SyncLock
                                        End Sub
                        AddHandler Loaded, loadedHandler
                        If Not ObroFen.Threading.ThreadPool.WaitOne(waitHandle, 5000) Then
                            SyncLock waitHandle
                                waiting = False
                            End SyncLock
                        End If
                    End Using
                Next
                e = New LoadEventArgs(Of DataSource.JSONProvider.Source)(source)
                OnLoading(e)
                _supportedMULIds.BeginInit()
                metadataEnv = CreateMetadataEnvironment()
                For Each metadataTable In MetadataTables.Values
                    Tables.RemoveValue(metadataTable)
                Next
                MetadataTables.Clear()
                basedOn = _mainRowContainer.BasedOn
                For Each jsonTable In GetMainTables(e.Data)
                    If String.Compare(jsonTable.TableName, basedOn.Name, True) <> 0 Then
                        CreateMetadataTable(jsonTable, metadataEnv)
                    End If
                Next
                If metadataEnv IsNot Nothing Then
                    For Each mt In metadataEnv.Tables.Values
                        Tables.Add(mt)
                    Next
                End If
                _mainRowContainer.Load(e.Data, tableOrder)
            End If
        End Sub

        Public Event LoadingJsonSource As EventHandler(Of LoadEventArgs(Of DataSource.JSONProvider.Source))

        ''' <summary>
        ''' Counterpart of OnLoading for DataSets: clears IsLoaded and records the JSON source as
        ''' the one loading.
        ''' </summary>
        Protected Overridable Sub OnLoading(e As LoadEventArgs(Of DataSource.JSONProvider.Source))
            _isLoaded = False
            _loadingSource = New WeakReference(e.Data)
            RaiseEvent LoadingJsonSource(Me, e)
        End Sub

        ''' <summary>
        ''' JSON counterpart of CreateMetadataTable, converting with JsonTableBuilder.
        ''' </summary>
        Protected Overridable Sub CreateMetadataTable(dt As DataSource.JSONProvider.Table, metadataEnvironment As IDataEnvironment)
            Dim _smt = New Runtime.ModelTable(dt.TableName, metadataEnvironment)
            Data.Runtime.JsonTableBuilder.Convert(dt, _smt, True)
        End Sub

        ''' <summary>
        ''' Writes one JSON object with Firm (the document's Firm, else inpFirm), Context,
        ''' Maintablename, the extended properties, a Tables array and a Relations array. Tables
        ''' write their relations into a second writer while they serialize, and that text is
        ''' inserted raw after the Tables array is closed. allTables writes every top-level table;
        ''' otherwise only the container is written.
        ''' </summary>
        Public Overridable Function ToJSON(Optional inpFirm As String = Nothing, Optional allTables As Boolean = False) As String
            Dim sw As New System.IO.StringWriter
            Dim writer As New Newtonsoft.Json.JsonTextWriter(sw)
            writer.WriteStartObject()
            writer.WritePropertyName("Firm")
            writer.WriteValue(If(Firm, inpFirm))
            writer.WritePropertyName("Context")
            writer.WriteValue(Context)
            writer.WritePropertyName("Maintablename")
            writer.WriteValue(MainTable?.Name)
            writer.WritePropertyName("Properties")
            JSONSerialize(ExtendedProperties, writer)
            writer.WritePropertyName("Tables")
            writer.WriteStartArray()
            Dim relationsSw As System.IO.StringWriter
            Dim relationsWriter As Newtonsoft.Json.JsonTextWriter
            If allTables Then
                relationsSw = New System.IO.StringWriter
                relationsWriter = New Newtonsoft.Json.JsonTextWriter(relationsSw)
                relationsWriter.WriteStartArray()
                For Each t In Tables.Values
                    If t.ParentTable Is Nothing Then
                        t.ToJSON(writer, relationsWriter)
                    End If
                Next
                relationsWriter.WriteEndArray()
                writer.WriteEndArray()
                writer.WritePropertyName("Relations")
                writer.WriteRawValue(relationsSw.ToString)
            Else
                Dim mainRelationsSw As New System.IO.StringWriter
                Dim mainRelationsWriter As New Newtonsoft.Json.JsonTextWriter(mainRelationsSw)
                mainRelationsWriter.WriteStartArray()
                _mainRowContainer.ToJSON(writer, mainRelationsWriter)
                mainRelationsWriter.WriteEndArray()
                writer.WriteEndArray()
                writer.WritePropertyName("Relations")
                writer.WriteRawValue(mainRelationsSw.ToString)
            End If
            writer.WriteEndObject()
            Return sw.ToString
        End Function

        ''' <summary>
        ''' Same layout, written through a converter; returns Nothing when there is no container.
        ''' </summary>
        Public Overridable Function ToJSON(converter As ModelRowContainer.ToJsonTableConverter, Optional inpFirm As String = Nothing) As String
            If _mainRowContainer Is Nothing Then
                Return Nothing
            End If
            Dim sw As New System.IO.StringWriter
            Dim writer As New Newtonsoft.Json.JsonTextWriter(sw)
            writer.WriteStartObject()
            writer.WritePropertyName("Firm")
            writer.WriteValue(If(Firm, inpFirm))
            writer.WritePropertyName("Context")
            writer.WriteValue(Context)
            writer.WritePropertyName("Maintablename")
            writer.WriteValue(MainTable?.Name)
            writer.WritePropertyName("Properties")
            JSONSerialize(ExtendedProperties, writer)
            writer.WritePropertyName("Tables")
            writer.WriteStartArray()
            Dim relationsSw As New System.IO.StringWriter
            Dim relationsWriter As New Newtonsoft.Json.JsonTextWriter(relationsSw)
            relationsWriter.WriteStartArray()
            _mainRowContainer.ToJSON(converter, writer, relationsWriter)
            relationsWriter.WriteEndArray()
            writer.WriteEndArray()
            writer.WritePropertyName("Relations")
            writer.WriteRawValue(relationsSw.ToString)
            writer.WriteEndObject()
            Return sw.ToString
        End Function
#End Region

        ''' <summary>
        ''' Metadata environment whose dispatcher is the owner's when the owner implements
        ''' IGUIDataEnvironment, and Nothing otherwise.
        ''' </summary>
        Protected Class GUIMetadataEnvironment : Inherits MetadataEnvironment
            Implements Interfaces.IGUIDataEnvironment

            Public Sub New(owner As ModelDocument)
                MyBase.New(owner)
            End Sub

            Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements Interfaces.IGUIDataEnvironment.Dispatcher
                Get
                    Return TryCast(_owner, Interfaces.IGUIDataEnvironment)?.Dispatcher
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Environment given to metadata tables. It shares the owner's MetadataTables as its Tables
        ''' and forwards apartment state, GUI compatibility and MULIds from the owner, but keeps its
        ''' own relations, value lists and index container.
        ''' </summary>
        Protected Class MetadataEnvironment : Implements Interfaces.IDataEnvironment

            Protected ReadOnly _owner As ModelDocument
            Public ReadOnly IndexContainer As New Indices.IndexContainer

            Public Sub New(owner As ModelDocument)
                _owner = owner
            End Sub

            Private ReadOnly Property IDispatcher As System.Windows.Threading.Dispatcher Implements Interfaces.IDataEnvironment.Dispatcher
                Get
                    Return Nothing
                End Get
            End Property

            Private ReadOnly Property IIsGUICompatible As Boolean Implements Interfaces.IDataEnvironment.IsGUICompatible
                Get
                    Return _owner.IsGUICompatible
                End Get
            End Property

            ' Its tables already are the owner's metadata tables.
            Private Function ICreateMetadataEnvironment() As Interfaces.IDataEnvironment Implements Interfaces.IDataEnvironment.CreateMetadataEnvironment
                Return Me
            End Function

            Private ReadOnly Property IApartmentState As ObroFen.Common.Generic.ModelProperty(Of System.Threading.ApartmentState) Implements IDataEnvironment.ApartmentState
                Get
                    Return _owner.IDataEnvironment_ApartmentState
                End Get
            End Property

            Public ReadOnly Property Document As ModelDocument Implements IDataEnvironment.Document
                Get
                    Return _owner
                End Get
            End Property

            Private ReadOnly Property IIndexContainer As Indices.IndexContainer Implements IDataEnvironment.IndexContainer
                Get
                    Return IndexContainer
                End Get
            End Property

            Public ReadOnly Property MetadataTables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList Implements IDataEnvironment.MetadataTables
                Get
                    Return _owner.MetadataTables
                End Get
            End Property

            Private ReadOnly Property IRelations As ModelRelationCollection Implements IDataEnvironment.Relations
                Get
                    Return Relations
                End Get
            End Property

            Public ReadOnly Property SupportedMULIds As ObroFen.Collections.MULIdCollection
                Get
                    Return _owner.SupportedMULIds
                End Get
            End Property

            Public ReadOnly Property Tables As ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Data.ModelTable).PeerToPeerMappedList Implements IDataEnvironment.Tables
                Get
                    Return _owner.MetadataTables
                End Get
            End Property

            Public ReadOnly Relations As New ModelRelationCollection

            Public ReadOnly ValueLists As New ObroFen.Collections.ValueLists

            Private ReadOnly Property IValueLists As ObroFen.Collections.ValueLists Implements IDataEnvironment.ValueLists
                Get
                    Return ValueLists
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Named delegate for insR in CheckStructure; a lambda with a ByRef parameter cannot be
        ''' typed as Action, so it needs its own delegate type.
        ''' </summary>
        Private Delegate Sub InsertRowMethod(refPKey As String, currentValue As String, rowState As DataRowState, ByRef currentIdx As Integer)

    End Class

End Namespace
