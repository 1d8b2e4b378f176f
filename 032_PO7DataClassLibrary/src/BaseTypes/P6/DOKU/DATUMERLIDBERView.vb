' Defines a typed view over a detail table of DATUMERLIDBER records that hang under a DOKU parent,
' with a row class for each side. The inner DATUMERLIDBERTable holds eight columns: a key, a
' parent reference, an index and five string values. It creates DATUMERLIDBERRow objects whose
' properties read and write those columns through the base Get and Set. DATUMERLIDBERView, named
' "DOKU_DATUMERLIDBER", exposes only the five value columns: CreateColumns wraps each matching
' table column, and NewRow wraps each inner row in a DATUMERLIDBERRowView that routes its
' properties through those view columns. The table's CreateView chooses the view constructor from
' the runtime type of the parent row it receives.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.DOKU


    Partial Public Class DATUMERLIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Backing fields for the view columns; they stay Nothing until CreateColumns assigns them,
        ''' and the RowView properties read them through the public getters below.
        ''' </summary>
        Protected _DATUMERLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DATUMERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DATUMERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DATUMERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DATUMERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region "ViewTable Properties"
        ''' <summary>
        ''' Each getter returns its field as is, so it yields Nothing if it is called before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property DATUMERLIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _DATUMERLIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property DATUMERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _DATUMERLIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property DATUMERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _DATUMERLIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property DATUMERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _DATUMERLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property DATUMERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _DATUMERLIDBER_VALUEDBColumn
            End Get
        End Property
#End Region
#Region "Construction"

        ''' <summary>
        ''' Builds the view straight from a DATUMERLIDBERTable with no parent row; CreateView uses
        ''' this overload when it gets no parent.
        ''' </summary>
        Public Sub New(mt As DATUMERLIDBERView.DATUMERLIDBERTable)
            MyBase.New("DOKU_DATUMERLIDBER", mt)
        End Sub
        ''' <summary>
        ''' The four parent-row overloads differ only in the parent's type, and each passes the same
        ''' view name with the row and relation to the base class. A DOKU row, either as a row view
        ''' or as a raw table row, can serve as the parent.
        ''' </summary>
        Public Sub New(parentRow As DOKUView.DOKURowView, relation As ModelRelation)
            MyBase.New("DOKU_DATUMERLIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As DOKUView.DOKUTable.DOKURow, relation As ModelRelation)
            MyBase.New("DOKU_DATUMERLIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A DATUMERLIDBER row, again as a row view or a raw row, is also accepted as a parent, so
        ''' one DATUMERLIDBER row can head another set.
        ''' </summary>
        Public Sub New(parentRow As DATUMERLIDBERView.DATUMERLIDBERRowView, relation As ModelRelation)
            MyBase.New("DOKU_DATUMERLIDBER", parentRow, relation)
        End Sub
        Public Sub New(parentRow As DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow, relation As ModelRelation)
            MyBase.New("DOKU_DATUMERLIDBER", parentRow, relation)
        End Sub
#End Region
        ''' <summary>
        ''' Looks up the inner table under the key "DATUMERLIDBER", the same name the table
        ''' constructors hand to MyBase.New; if that key holds another table type, the CType throws.
        ''' PKEY, REFPKEY and IDX get no view column, so they can't be reached through the view's
        ''' Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim vt = CType(_tables("DATUMERLIDBER"), DATUMERLIDBERTable)
            ' Each view column takes the table column's name with a "DATUMERLIDBER_" prefix, for
            ' example VALUEFIC becomes "DATUMERLIDBER_VALUEFIC", and is added right after it is
            ' created, in field order.
            _DATUMERLIDBER_VALUEColumn = New ModelColumn(Of String, String)("DATUMERLIDBER_VALUE", vt.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_DATUMERLIDBER_VALUEColumn)
            _DATUMERLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("DATUMERLIDBER_VALUEFIC", vt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_DATUMERLIDBER_VALUEFICColumn)
            _DATUMERLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("DATUMERLIDBER_VALUEQMODE", vt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_DATUMERLIDBER_VALUEQMODEColumn)
            _DATUMERLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DATUMERLIDBER_VALUEINFOCONDPARAM", vt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_DATUMERLIDBER_VALUEINFOCONDPARAMColumn)
            _DATUMERLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("DATUMERLIDBER_VALUEDB", vt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_DATUMERLIDBER_VALUEDBColumn)
        End Sub
        ''' <summary>
        ''' Wraps a base row in the typed row view; the cast throws if the inner row isn't a
        ''' DATUMERLIDBERRow, which NewRow in the inner table always produces.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New DATUMERLIDBERRowView(Me, CType(innerRow, DATUMERLIDBERTable.DATUMERLIDBERRow))
        End Function
        ''' <summary>
        ''' Reports the row-view type, not the inner table's row type, which the table's own RowType
        ''' returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(DATUMERLIDBERView.DATUMERLIDBERRowView)
            End Get
        End Property
#Region "RowView-Class"
        Partial Public Class DATUMERLIDBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' Labels come from these DisplayName attributes, not from the property names: this
            ''' property shows as "DATUMERLIDBER_DESC".
            ''' </summary>
            <DisplayName("DATUMERLIDBER_DESC")>
            Public Property DATUMERLIDBER_VALUE As String
                Get
                    ' The owning view is found by casting _container, and the two-type view column
                    ' is narrowed to ModelColumn(Of String) so that the typed Get returns a
                    ' String.
                    Return Me.[Get](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    ' Writes go through the same view column as reads, so they reach the VALUE
                    ' column of the wrapped DATUMERLIDBERRow that was mapped in CreateColumns.
                    Me.[Set](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("VALUEFIC")>
            Public Property DATUMERLIDBER_VALUEFIC As String
                Get
                    Return Me.[Get](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property DATUMERLIDBER_VALUEQMODE As String
                Get
                    Return Me.[Get](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property DATUMERLIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' This property is labeled "DATUMERLIDBER" and is mapped to the VALUEDB column.
            ''' </summary>
            <DisplayName("DATUMERLIDBER")>
            Public Property DATUMERLIDBER_VALUEDB As String
                Get
                    Return Me.[Get](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.[Set](CType(CType(_container, DATUMERLIDBERView).DATUMERLIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property
        End Class
#End Region
#Region "innerTable-Class"
        ''' <summary>
        ''' Inner detail table; its rows carry the data that the view columns above wrap.
        ''' </summary>
        Public Class DATUMERLIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' PKEY is the only column flagged as primary key; InitRow fills it on each new row
            ''' through PrimaryKeyColumn.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is given 0 where the others are given Nothing;
            ''' the view does not expose it.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
#Region "Construction"
            ''' <summary>
            ''' Parameterless form with no parent table, reached only through Clone within this
            ''' code.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DATUMERLIDBER")
                ' Columns are registered through AddColumns before InitClass runs, in both
                ' constructors.
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(parentTable As DOKUView.DOKUTable)
                MyBase.New("DATUMERLIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Clones build a fresh table with the protected constructor, then hand it to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DATUMERLIDBERTable)
            End Function
            ''' <summary>
            ''' The order of the Add calls sets each column's position in Columns: PKEY first,
            ''' VALUEDB last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub
#End Region
            ''' <summary>
            ''' Picks a view constructor from the parent row's runtime type. Each TypeOf test
            ''' matches one of the four parent-row overloads, and the parent relation is passed
            ''' through unchanged.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view spans this table directly.
                If parentRow Is Nothing Then Return New DATUMERLIDBERView(Me)
                If TypeOf parentRow Is DOKUView.DOKURowView Then Return New DATUMERLIDBERView(CType(parentRow, DOKUView.DOKURowView), parentRelation)
                If TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then Return New DATUMERLIDBERView(CType(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)
                If TypeOf parentRow Is DATUMERLIDBERView.DATUMERLIDBERRowView Then Return New DATUMERLIDBERView(CType(parentRow, DATUMERLIDBERView.DATUMERLIDBERRowView), parentRelation)
                If TypeOf parentRow Is DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow Then Return New DATUMERLIDBERView(CType(parentRow, DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow), parentRelation)
                ' Any other parent type falls back to the base CreateView.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so a new row has a key
            ''' before the caller sets anything.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' New rows are always DATUMERLIDBERRow instances that have already passed through
            ''' InitRow, which is the type the view's NewRow cast expects.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DATUMERLIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(DATUMERLIDBERView.DATUMERLIDBERTable.DATUMERLIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Marks this table as a detail table under its DOKU parent table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Detail
                End Get
            End Property
#Region "TableRow-Class"
            ''' <summary>
            ''' Typed row of the inner table; each property reads or writes one column of the owning
            ''' table.
            ''' </summary>
            Public Class DATUMERLIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As DATUMERLIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        ' DirectCast throws InvalidCastException if _container is not a
                        ' DATUMERLIDBERTable, and every accessor in this class uses the same cast.
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain string column here; the table sets no link for it to any key.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer, unlike the other properties, to match IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the column that the view exposes as DATUMERLIDBER_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the column that the view exposes under the label "DATUMERLIDBER".
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, DATUMERLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, DATUMERLIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class
#End Region
        End Class
#End Region
    End Class
End Namespace
