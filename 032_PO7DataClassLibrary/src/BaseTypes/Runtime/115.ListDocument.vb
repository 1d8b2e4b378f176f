' Loads a list document from either a DataSet or a JSON source, builds its main view from the only
' table or from the table named LISTING, and sends the FNCO, LISTINFO and FIELDINFOREQUEST
' metadata tables into typed tables that are filled on background tasks. For each LISTINFO row, a
' handler of NeedModelDocument may supply a list definition; otherwise the definition is loaded
' from the row's LISTDEF cell and stored by list key. The read-only accessors wait on the matching
' fill before returning rows, so callers may read them while loading is still running. Load stores
' the source first, because MainDataTable reads it to decide whether a main view can be built.
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Runtime
Imports PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView
Imports PO7DataClassLibrary.BaseTypes.PS.LIST
Imports ObroFen.Data.DataSource.JSONProvider
Imports PO7DataClassLibrary.BaseTypes.Runtime.GenQueryDocument.FieldInfoRequestView
Imports ObroFen.Data.Specialized
Imports Lib04.Threading

Namespace BaseTypes.Runtime
    Public Class ListDocument
        Inherits ModelDocument


        Public Sub New()
        End Sub

#Region "Main View"

        ''' <summary>
        ''' Returns Nothing when no main table can be found, so no view is built for an absent or
        ''' empty source.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            If Me.MainDataTable IsNot Nothing Then
                Return CreateMainViewCore()
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Both Load overloads and CreateMainRowContainer create the view here, so a derived
        ''' document can supply a different view type by overriding this one method.
        ''' </summary>
        Protected Overridable Function CreateMainViewCore() As ObroFen.Data.Specialized.ModelView
            Return New LISTINGView(Me)
        End Function

#End Region

#Region "Load"

        ''' <summary>
        ''' Holds a DataSet or a JSON Source, whichever Load overload ran last, and is typed as
        ''' Object so that MainDataTable can reach its Tables by late binding.
        ''' </summary>
        Private _dataSet As Object

        ''' <summary>
        ''' The view is built here only when none exists yet. MainView and StatusView changes are
        ''' announced with an old value of Nothing before the base load runs.
        ''' </summary>
        Public Overrides Overloads Sub Load(ds As DataSet, ParamArray tableOrder() As String)

            _dataSet = ds

            If Me._mainRowContainer Is Nothing AndAlso CType(Me.MainDataTable, DataTable) IsNot Nothing Then

                _mainRowContainer = CreateMainViewCore()
                _statusView = DirectCast(_mainRowContainer, IStatusViewProvider)?.StatusView

                OnPropertyChanged(NameOf(MainView), Nothing, _mainRowContainer)
                OnPropertyChanged(NameOf(StatusView), Nothing, _statusView)
            End If

            MyBase.Load(ds, tableOrder)
        End Sub

        ''' <summary>
        ''' Same steps as the DataSet overload, except that the main table is checked as a JSON
        ''' Table.
        ''' </summary>
        Protected Overrides Overloads Sub Load(source As DataSource.JSONProvider.Source, ParamArray tableOrder() As String)

            _dataSet = source

            If Me._mainRowContainer Is Nothing AndAlso CType(Me.MainDataTable, Table) IsNot Nothing Then

                _mainRowContainer = CreateMainViewCore()
                _statusView = DirectCast(_mainRowContainer, IStatusViewProvider)?.StatusView

                OnPropertyChanged(NameOf(MainView), Nothing, _mainRowContainer)
                OnPropertyChanged(NameOf(StatusView), Nothing, _statusView)
            End If

            MyBase.Load(source, tableOrder)
        End Sub

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Friend ReadOnly Property DataSet As Object
            Get
                Return _dataSet
            End Get
        End Property

        Public ReadOnly Property RawData As DataSet
            Get
                Return CType(_dataSet, DataSet)
            End Get
        End Property

#End Region

        Public Overrides ReadOnly Property IsGUICompatible As Boolean
            Get
                Return True
            End Get
        End Property

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
        Friend ReadOnly Property MainDataTable As Object
            Get
                ' With no source or no tables there is no main table. A single table is taken as
                ' the main one whatever its name, e.g. a set holding only ITEMS returns ITEMS. A
                ' set with two or more tables must contain one named LISTING.
                If _dataSet Is Nothing OrElse _dataSet.Tables.Count = 0 Then Return Nothing
                If _dataSet.Tables.Count = 1 Then Return _dataSet.tables(0)

                Return _dataSet.Tables("LISTING")
            End Get
        End Property

#Region "Events"

        ''' <summary>
        ''' Asks for a model document by a context and a key. A handler fills Result, and a Result
        ''' left as Nothing means no handler supplied one.
        ''' </summary>
        Public Class NeedModelDocumentEventArgs
            Inherits EventArgs

            Sub New(context As String, pkey As String)
                _Context = context : _PKey = pkey
            End Sub

            Private _Context As String
            ReadOnly Property Context As String
                Get
                    Return _Context
                End Get
            End Property
            Private _PKey As String
            ReadOnly Property PKey As String
                Get
                    Return _PKey
                End Get
            End Property


            Private _Result As ModelDocument
            Public Property Result As ModelDocument
                Get
                    Return _Result
                End Get
                Set(value As ModelDocument)
                    _Result = value
                End Set
            End Property

        End Class
        ''' <summary>
        ''' Raised for each LISTINFO row when a LISTDEF column exists, before that row's own LISTDEF
        ''' value is used, so a handler can hand back an existing definition instead.
        ''' </summary>
        Public Event NeedModelDocument(sender As Object, e As NeedModelDocumentEventArgs)

#End Region

#Region "Table management"

        Protected _fncoTable As FNCOTable

        ''' <summary>
        ''' Table names are matched case-insensitively by upper-casing them. The three known names
        ''' get typed tables filled on background tasks, and every other name is passed to the base
        ''' class.
        ''' </summary>
        Protected Overrides Sub CreateMetadataTable(dt As DataTable, metadataEnvironment As IDataEnvironment)
            Select Case dt.TableName.ToUpper
                Case "FNCO"
                    Dim fncoDoc As New PO7DataClassLibrary.GS.FNCO.FNCODocument
                    _fncoTable = New PO7DataClassLibrary.GS.FNCO.FNCOView.FNCOTable(fncoDoc)
                    ' The table is assigned before its fill starts. Readers may therefore see it
                    ' while it is still loading, and must wait until IsLoaded is True.
                    Task.Factory.StartNew(Sub() TableBuilder.Fill(dt, _fncoTable, Nothing))
                Case "LISTINFO"
                    ' The LISTINFO fill runs at the same time as the loop below, which reads the
                    ' raw DataTable rather than the typed table.
                    _listInfoTable = New LISTINFOView.LISTINFOTable(Me)
                    Task.Factory.StartNew(Sub() TableBuilder.Fill(dt, _listInfoTable, Nothing))

                    ' Without a LISTDEF column no definitions are collected, although the info
                    ' table is still built and filled.
                    If dt.Columns.Contains("LISTDEF") Then
                        For Each row As DataRow In dt.Rows
                            Dim pkey As String = CStr(row(dt.Columns("LISTPKEY")))
                            Dim needDocArgs As New NeedModelDocumentEventArgs("PS.LISTADMIN", pkey)

                            RaiseEvent NeedModelDocument(Me, needDocArgs)

                            Dim listDef As ModelDocument = needDocArgs.Result
                            If listDef Is Nothing Then
                                ' Used only when no handler supplied a definition. The cell must
                                ' hold a nested DataSet; any other value leaves listDef as
                                ' Nothing, and the key is not stored.
                                Dim ds As DataSet = TryCast(row(dt.Columns("LISTDEF")), DataSet)
                                If ds IsNot Nothing Then
                                    listDef = New PO7DataClassLibrary.PS.LIST.LISTDocument
                                    listDef.Load(ds)
                                End If
                            End If
                            ' Assigns through the indexer, so a repeated LISTPKEY replaces the
                            ' earlier definition instead of failing.
                            If listDef IsNot Nothing Then _listDefs(pkey) = listDef
                        Next
                    End If
                Case "FIELDINFOREQUEST"
                    _fieldInfoRequestTable = New FieldInfoRequestTable(Me)
                    Task.Factory.StartNew(Sub() TableBuilder.Fill(dt, _fieldInfoRequestTable, Nothing))
                Case Else
                    MyBase.CreateMetadataTable(dt, metadataEnvironment)
                    Return
            End Select
        End Sub

        ''' <summary>
        ''' Works like the DataSet version, but the LISTDEF cell holds JSON text here, and null or
        ''' empty text yields no definition.
        ''' </summary>
        Protected Overrides Sub CreateMetadataTable(tab As Table, metadataEnvironment As IDataEnvironment)
            Select Case tab.TableName.ToUpper
                Case "FNCO"
                    Dim fncoDoc As New PO7DataClassLibrary.GS.FNCO.FNCODocument
                    _fncoTable = New PO7DataClassLibrary.GS.FNCO.FNCOView.FNCOTable(fncoDoc)
                    Task.Factory.StartNew(Sub() JsonTableBuilder.Fill(tab, _fncoTable, Nothing))
                Case "LISTINFO"
                    _listInfoTable = New LISTINFOView.LISTINFOTable(Me)
                    Task.Factory.StartNew(Sub() JsonTableBuilder.Fill(tab, _listInfoTable, Nothing))

                    If tab.ContainsColumn("LISTDEF") Then
                        For Each jsonRow As Row In tab.Rows
                            Dim pkey As String = CStr(jsonRow(tab.Columns("LISTPKEY")))
                            Dim needDocArgs As New NeedModelDocumentEventArgs("PS.LISTADMIN", pkey)

                            RaiseEvent NeedModelDocument(Me, needDocArgs)

                            Dim listDef As ModelDocument = needDocArgs.Result
                            If listDef Is Nothing Then
                                Dim json As String = CStr(jsonRow(tab.Columns("LISTDEF")))
                                If Not String.IsNullOrEmpty(json) Then
                                    listDef = New PO7DataClassLibrary.PS.LIST.LISTDocument
                                    listDef.Load(json)
                                End If
                            End If
                            If listDef IsNot Nothing Then _listDefs(pkey) = listDef
                        Next
                    End If
                Case "FIELDINFOREQUEST"
                    _fieldInfoRequestTable = New FieldInfoRequestTable(Me)
                    Task.Factory.StartNew(Sub() JsonTableBuilder.Fill(tab, _fieldInfoRequestTable, Nothing))
                Case Else
                    MyBase.CreateMetadataTable(tab, metadataEnvironment)
                    Return
            End Select
        End Sub
        Public ReadOnly Property FNCOView As PO7DataClassLibrary.BaseTypes.GS.FNCO.FNCOView
            Get
                If _fncoTable Is Nothing Then Return Nothing

                ' Blocks the calling thread until the background fill ends, yielding while it spins.
                System.Threading.SpinWait.SpinUntil(Function() _fncoTable.IsLoaded = ObroFen.Common.Enums.enumTriState.True)

                ' DefaultView is read only after the fill has reported True.
                Return _fncoTable.DefaultView
            End Get
        End Property

        ''' <summary>
        ''' Declared WithEvents so that its Loaded event reaches ListInfoTableLoaded.
        ''' </summary>
        Protected WithEvents _listInfoTable As LISTINFOView.LISTINFOTable

        Private _listInfoView As LISTINFOView
        Public ReadOnly Property ListInfo As LISTINFOView.LISTINFORowView
            Get
                ' The view is created and waited on once, then cached. Later calls skip the wait
                ' and read its rows directly.
                If _listInfoView Is Nothing Then
                    If _listInfoTable Is Nothing Then Return Nothing
                    _listInfoView = New LISTINFOView(_listInfoTable)

                    Wait.ShortTime(Function() _listInfoView.IsLoaded)
                End If

                ' Only the first row is returned, or Nothing when the view has no rows.
                Return _listInfoView.Rows.FirstOrDefault()
            End Get
        End Property

        ''' <summary>
        ''' Builds the key index once. If the dictionary already has entries, a later Loaded event
        ''' is ignored. A list key repeated among the rows makes Dictionary.Add throw.
        ''' </summary>
        Private Sub ListInfoTableLoaded(sender As Object, e As EventArgs) Handles _listInfoTable.Loaded
            If _listInfos.Count > 0 Then Return

            For Each listInfoRow As LISTINFOView.LISTINFORowView In New LISTINFOView(_listInfoTable).Rows
                _listInfos.Add(listInfoRow.LISTINFO_ListPKey, listInfoRow)
            Next
        End Sub

        Private _listInfos As New Dictionary(Of String, LISTINFOView.LISTINFORowView)
        ''' <summary>
        ''' Default indexer, so doc("KEY") looks up a row by list key. An unknown key gives Nothing,
        ''' and the index stays empty until the LISTINFO fill has raised Loaded.
        ''' </summary>
        Default Public ReadOnly Property ListInfos(listPkey As String) As LISTINFOView.LISTINFORowView
            Get
                Return If(_listInfos.ContainsKey(listPkey), _listInfos(listPkey), Nothing)
            End Get
        End Property
        Protected _fieldInfoRequestTable As FieldInfoRequestTable
        ''' <summary>
        ''' Builds a new view on each call after waiting on the table's tri-state loaded flag, and
        ''' returns only its first row.
        ''' </summary>
        Public ReadOnly Property FieldInfoRequest As FieldInfoRequestRowView
            Get
                If _fieldInfoRequestTable Is Nothing Then Return Nothing

                Wait.ShortTime(Function() _fieldInfoRequestTable.IsLoaded = ObroFen.Common.Enums.enumTriState.True)

                Return New GenQueryDocument.FieldInfoRequestView(_fieldInfoRequestTable).Rows.FirstOrDefault()
            End Get
        End Property

        Protected _listDefs As New Dictionary(Of String, PO7DataClassLibrary.PS.LIST.LISTDocument)
        ''' <summary>
        ''' An empty or unknown key returns Nothing without waiting. Otherwise the document's
        ''' IsLoaded is waited on before the main row of its main view is read.
        ''' </summary>
        Public ReadOnly Property ListDefinitions(listPkey As String) As PO7DataClassLibrary.PS.LIST.LISTView.LISTRowView
            Get
                If String.IsNullOrEmpty(listPkey) OrElse Not _listDefs.ContainsKey(listPkey) Then Return Nothing
                Dim listDef As PO7DataClassLibrary.PS.LIST.LISTDocument = _listDefs(listPkey)
                Wait.ShortTime(Function() listDef.IsLoaded)

                Return _listDefs(listPkey).MainView.MainRow
            End Get
        End Property

        ''' <summary>
        ''' Takes the first definition the dictionary enumerates and spins without yielding until it
        ''' reports loaded. It then returns that definition's main row, or Nothing when it has no
        ''' main view.
        ''' </summary>
        Public ReadOnly Property ListDefinition As PO7DataClassLibrary.PS.LIST.LISTView.LISTRowView
            Get
                If _listDefs.Count = 0 Then Return Nothing

                Dim listDef As PO7DataClassLibrary.PS.LIST.LISTDocument = _listDefs.First.Value
                If listDef Is Nothing Then Return Nothing
                Do While Not listDef.IsLoaded : Loop

                If listDef.MainView IsNot Nothing Then
                    Return listDef.MainView.MainRow
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region

    End Class
End Namespace
