Imports ObroFen.Data.Collections

Namespace Data

    ' The members every row kind (ModelRow, ModelRowView) gives.
    Partial Public MustInherit Class ModelRowBase

    ''' <summary>
    ''' The row's key: its value in the container's column PKEY.
    ''' </summary>
    Public Property PKEY As String
        Get
            Return CStr(Me("PKEY"))
        End Get
        Set(value As String)
            Me("PKEY") = value
        End Set
    End Property

    ''' <summary>
    ''' The key of the parent row: the value in the container's column REFPKEY.
    ''' </summary>
    Public Property REFPKEY As String
        Get
            Return CStr(Me("REFPKEY"))
        End Get
        Set(value As String)
            Me("REFPKEY") = value
        End Set
    End Property

    ''' <summary>
    ''' Stores value in column for a column whose type is known only at run time (through the
    ''' untyped Item).
    ''' </summary>
    Public Sub [Set](column As ModelColumn, value As Object)
        Me(column) = value
    End Sub

    ''' <summary>
    ''' Runs initializer on the new row (Nothing: no initialisation), adds the row to table and
    ''' returns it.
    ''' </summary>
    Protected Function AddChildRow(Of TRow As ModelRowBase)(table As ModelRowContainer, row As TRow, initializer As Action(Of TRow)) As TRow
        If initializer IsNot Nothing Then initializer(row)
        table.AddRow(row)
        Return row
    End Function

    ''' <summary>
    ''' While True, the row raises no PropertyChanged.
    ''' </summary>
    Protected _SuppressEvents As Boolean

    ''' <summary>
    ''' Told when a row is disposed or its row state changes.
    ''' </summary>
    Public Interface IObserver
        Sub OnRowDisposed(sender As ModelRowBase)
        Sub OnRowStateChanged(sender As ModelRowBase, e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
    End Interface

    ''' <summary>
    ''' The row's state under its DataRow name (the typed rows of PO7DataClassLibrary ask for it).
    ''' </summary>
    Public ReadOnly Property RowState As DataRowState
        Get
            Return State
        End Get
    End Property

    Public MustOverride Sub AcceptChanges() Implements ObroFen.Interfaces.ITransaction.AcceptChanges
    Public MustOverride Sub Delete() Implements ObroFen.Interfaces.ITransactionEx.[Delete]
    Public MustOverride Sub RejectChanges() Implements ObroFen.Interfaces.ITransaction.RejectChanges
    Public MustOverride Sub SetAdded() Implements ObroFen.Interfaces.ITransactionEx.SetAdded
    Public MustOverride Sub SetModified() Implements ObroFen.Interfaces.ITransactionEx.SetModified
    Public MustOverride Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty)) As TProperty
    Public MustOverride Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String) As TProperty
    Public MustOverride Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), rowVersion As DataRowVersion) As TProperty
    Public MustOverride Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, rowVersion As DataRowVersion) As TProperty
    Default Public MustOverride Overloads Property Item(column As ModelColumn) As Object
    Default Public MustOverride Overloads Property Item(column As ModelColumn, mulId As String) As Object
    Default Public MustOverride Overloads ReadOnly Property Item(column As ModelColumn, rowVersion As DataRowVersion) As Object
    Default Public MustOverride Overloads ReadOnly Property Item(column As ModelColumn, mulId As String, rowVersion As DataRowVersion) As Object
    Public MustOverride Function IsEmpty(column As ModelColumn) As Boolean
    Public MustOverride Function IsEmpty(column As ModelColumn, rowVersion As DataRowVersion) As Boolean
    Public MustOverride Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), value As TProperty)
    Public MustOverride Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), mulId As String, value As TProperty)
    Friend MustOverride Sub StreamIn(column As ModelColumn, value As Object)
    Friend MustOverride Function StreamOut(column As ModelColumn) As Object
    Friend MustOverride Function StreamOut(column As ModelColumn, rowVersion As DataRowVersion) As Object
    Public MustOverride Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, version As DataRowVersion)
    Public MustOverride Sub UpdateItemOptimisticLock(column As ModelColumn, value As Object, mulId As String, version As DataRowVersion)
    Public MustOverride ReadOnly Property ChildRowConstraints(childTableName As String) As PatConstants.enumConstraints
    Public MustOverride Overloads ReadOnly Property ColumnConstraints(column As ModelColumn) As PatConstants.enumConstraints
    Public MustOverride Property RowConstraints As PatConstants.enumConstraints
    Friend MustOverride Sub SetConstraintsCore(childTableOrColumnName As String, value As PatConstants.enumConstraints)
    Friend MustOverride Sub SetRowConstraints(oldValue As PatConstants.enumConstraints, newValue As PatConstants.enumConstraints)
    Public MustOverride Overloads Property ColumnError(columnName As String) As String
    Public MustOverride Property RowError As String
    Public MustOverride Overloads Property ValidationMessage(columnName As String) As String
    Public MustOverride Function BasedOn() As ModelRow
    Public MustOverride Function GetRow(column As ModelColumn) As ModelRowBase
    Public MustOverride Property IsRowValid As Boolean

    End Class

    Partial Public Class ModelRow

        ''' <summary>
        ''' Also told when the row's constraints, error or self relation view change.
        ''' </summary>
        Public Interface IObserver
            Inherits ModelRowBase.IObserver
            Sub OnRowConstraintsChanged(sender As ModelRow, e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of PatConstants.enumConstraints))
            Sub OnRowErrorChanged(sender As ModelRow, e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of String))
            Sub OnSelfRelationViewChanged(sender As ModelRow, e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of ModelView))
        End Interface

    End Class

End Namespace

Namespace Data.Collections.Generic

    Partial Public NotInheritable Class ModelColumnCollection(Of TModelColumn As ModelColumn)

        ''' <summary>
        ''' Told of each change of the column collection.
        ''' </summary>
        Public Interface IObserver
            Sub ColumnCollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
        End Interface

    End Class

End Namespace
