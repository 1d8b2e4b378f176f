' Holds either a DataSet or a JSONProvider source as a ModelDocument, together with an optional
' main table name. Each data constructor passes a tuple of both to the base constructor, which
' InitClass unpacks, and then calls Load. Load stores the source before creating the main row
' container. That container is created only once, and only when MainDataTable resolves to a table.
Imports System.ComponentModel
Imports System.Data
Imports ObroFen.Data.DataSource
Imports ObroFen.Interfaces

Namespace Data.Specialized.Server

Public Class UniversalDocument
    Inherits ModelDocument

    Private _dataSource As Object
    Private _mainTableName As String

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Sub New()
        ' CType picks the DataSet overload, since a bare Nothing would match both the DataSet and
        ' the Source constructors.
        Me.New(CType(Nothing, System.Data.DataSet), Nothing)
    End Sub

    Public Sub New(dataSet As System.Data.DataSet, mainTableName As String)
        MyBase.New(New Tuple(Of System.Data.DataSet, String)(dataSet, mainTableName))
        Load(dataSet)
    End Sub

    Public Sub New(source As JSONProvider.Source, mainTableName As String)
        MyBase.New(New Tuple(Of JSONProvider.Source, String)(source, mainTableName))
        Load(source)
    End Sub

    Protected Overrides Sub InitClass(state As Object)

        ' State of any other type leaves both fields unchanged.
        If TypeOf state Is Tuple(Of DataSet, String) Then
            With DirectCast(state, Tuple(Of DataSet, String))
                _dataSource = .Item1
                _mainTableName = .Item2
            End With
        ElseIf TypeOf state Is Tuple(Of JSONProvider.Source, String) Then
            With DirectCast(state, Tuple(Of JSONProvider.Source, String))
                _dataSource = .Item1
                _mainTableName = .Item2
            End With
        End If
        MyBase.InitClass(state)

    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        If MainDataTable IsNot Nothing Then
            Return New UniversalView.UniversalTable(Me)
        End If

        Return Nothing
    End Function

    Protected Overridable Function CreateMainViewCore() As UniversalView
        Return New UniversalView(Me)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend ReadOnly Property DataSource As Object
        Get
            Return _dataSource
        End Get
    End Property

    Private Sub InitMainRowContainer()
        ' A document built with no data creates no container. A later Load that supplies tables
        ' creates it then.
        If _mainRowContainer Is Nothing AndAlso MainDataTable IsNot Nothing Then
            _mainRowContainer = CreateMainRowContainer()
            ' The ?. operator handles a Nothing container, because CreateMainRowContainer returns
            ' Nothing when no main table resolves.
            _statusView = CType(_mainRowContainer, IStatusViewProvider)?.StatusView
            ' Listeners are told that MainView and StatusView changed from Nothing to the new
            ' values.
            OnPropertyChanged("MainView", CType(Nothing, ModelRowContainer), _mainRowContainer)
            OnPropertyChanged(NameOf(StatusView), CType(Nothing, StatusView), _statusView)
        End If
    End Sub

    Public Overloads Overrides Sub Load(ds As System.Data.DataSet, ParamArray tableOrder() As String)
        ' The source must be stored before InitMainRowContainer, because MainDataTable reads it.
        _dataSource = ds
        InitMainRowContainer()
        MyBase.Load(ds, tableOrder)
    End Sub

    Protected Overloads Overrides Sub Load(source As JSONProvider.Source, ParamArray tableOrder() As String)
        _dataSource = source
        InitMainRowContainer()
        MyBase.Load(source, tableOrder)
    End Sub

    <EditorBrowsable(EditorBrowsableState.Never)>
    Friend ReadOnly Property MainDataTable As Object
        Get
            ' _dataSource is typed Object, so Tables is resolved late at run time. A missing
            ' source or an empty table set gives Nothing. No name gives the first table. A name
            ' such as "Orders" gives Tables("Orders").
            If _dataSource Is Nothing OrElse _dataSource.Tables.Count = 0 Then
                Return Nothing
            ElseIf String.IsNullOrEmpty(_mainTableName) Then
                Return _dataSource.Tables(0)
            Else
                Return _dataSource.Tables(_mainTableName)
            End If
        End Get
    End Property

    Public Property MainDataTableName As String
        Get
            ' Returns the resolved table's own name if there is one, otherwise the stored name.
            ' The setter only stores the name and does not rebuild an existing container.
            Return If(CStr(MainDataTable?.TableName),
                    _mainTableName)
        End Get
        Set(value As String)
            _mainTableName = value
        End Set
    End Property

End Class

End Namespace
