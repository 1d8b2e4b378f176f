' Exposes the rows of the FRSTTYPBER table, a child of the POAG table, through a model view with
' five string columns. Each view column is named with a FRSTTYPBER_ prefix and bound one-to-one to
' a value column of the table. The nested FRSTTYPBERTable declares eight columns and builds them
' in both of its constructors. It also creates views and typed rows for itself, and FRSTTYPBERRow
' reads and writes its columns through the owning table. NewRow wraps each table row in a
' FRSTTYPBERRowView. Those row-view properties read the view's column fields, which stay Nothing
' until CreateColumns has run.
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data

Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.POAG
Partial Public Class FRSTTYPBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column declaration"

    ''' <summary>
    ''' These are view-level columns, each bound in CreateColumns to the matching table column. They
    ''' are Nothing until that method runs.
    ''' </summary>
    Protected _FRSTTYPBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FRSTTYPBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FRSTTYPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FRSTTYPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FRSTTYPBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Builds a top-level view directly over a table, and CreateView uses this overload when there
    ''' is no parent row. All five overloads pass the same view name, "POAG_FRSTTYPBER".
    ''' </summary>
    Public Sub New(ByVal mt As FRSTTYPBERTable)
        MyBase.New("POAG_FRSTTYPBER", mt)
    End Sub

    ''' <summary>
    ''' Builds a view scoped to a parent POAG row view and the relation passed in.
    ''' </summary>
    Public Sub New(ByVal parentRow As POAGView.POAGRowView, ByVal relation As ModelRelation)
        MyBase.New("POAG_FRSTTYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but for a POAG table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As POAGView.POAGTable.POAGRow, ByVal relation As ModelRelation)
        MyBase.New("POAG_FRSTTYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a FRSTTYPBER row view be the parent of another FRSTTYPBER view, so this view can nest
    ''' under its own row type.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTTYPBERRowView, ByVal relation As ModelRelation)
        MyBase.New("POAG_FRSTTYPBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but for a FRSTTYPBER table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As FRSTTYPBERTable.FRSTTYPBERRow, ByVal relation As ModelRelation)
        MyBase.New("POAG_FRSTTYPBER", parentRow, relation)
    End Sub

#End Region

#Region "Create columns"

    ''' <summary>
    ''' Looks the table up by the name "FRSTTYPBER" in the base's _tables and casts it, so the cast
    ''' throws InvalidCastException if that entry is some other table type. Each view column takes
    ''' the prefixed name (for example, "FRSTTYPBER_VALUE" is bound to VALUE) and is added to
    ''' Columns. PKEY, REFPKEY and IDX get no view column, so they are reachable only through the
    ''' table row.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim table = DirectCast(_tables("FRSTTYPBER"), FRSTTYPBERView.FRSTTYPBERTable)
        _FRSTTYPBER_VALUEColumn = New ModelColumn(Of String, String)("FRSTTYPBER_VALUE", table.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FRSTTYPBER_VALUEColumn)
        _FRSTTYPBER_VALUEFICColumn = New ModelColumn(Of String, String)("FRSTTYPBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FRSTTYPBER_VALUEFICColumn)
        _FRSTTYPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FRSTTYPBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FRSTTYPBER_VALUEQMODEColumn)
        _FRSTTYPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FRSTTYPBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FRSTTYPBER_VALUEINFOCONDPARAMColumn)
        _FRSTTYPBER_VALUEDBColumn = New ModelColumn(Of String, String)("FRSTTYPBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FRSTTYPBER_VALUEDBColumn)
    End Sub

#End Region

#Region "Column properties"

    ''' <summary>
    ''' The column accessors return the fields set by CreateColumns and give Nothing if called
    ''' before it. The row-view properties below depend on them.
    ''' </summary>
    Public ReadOnly Property FRSTTYPBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FRSTTYPBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FRSTTYPBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FRSTTYPBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FRSTTYPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FRSTTYPBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FRSTTYPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FRSTTYPBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FRSTTYPBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FRSTTYPBER_VALUEDBColumn
        End Get
    End Property

#End Region

#Region "Class overrides"

    ''' <summary>
    ''' Wraps an inner table row in a row view tied to this view. The DirectCast throws
    ''' InvalidCastException for any inner row that is not a FRSTTYPBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FRSTTYPBERRowView(Me, DirectCast(innerRow, FRSTTYPBERTable.FRSTTYPBERRow))
    End Function

    ''' <summary>
    ''' Reports the type that NewRow returns, so keep the two in step when changing either.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FRSTTYPBERRowView)
        End Get
    End Property

#End Region

#Region "Table model"
    ''' <summary>
    ''' Table model for FRSTTYPBER records: a key column, a REFPKEY column, an Integer IDX column,
    ''' and the five string value columns that the view exposes.
    ''' </summary>
    Public Class FRSTTYPBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Declare columns"

        ''' <summary>
        ''' The columns are ReadOnly fields, so only a constructor can assign them, which is why
        ''' both constructors build the full set.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Parentless constructor used by Clone. It repeats the column setup of the public
        ''' constructor, so any column change has to be made in both places.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FRSTTYPBER")

            ' PKEY is the only column flagged IsPKey, which makes it the key that InitRow fills
            ' for each new row.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            ' IDX is the only non-string column and the only one given 0 rather than Nothing as
            ' its second argument.
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            ' AddColumns has to run after every column field is assigned, because it adds those
            ' fields to Columns, and InitClass follows once they are registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Constructor that attaches the table under a POAG table; its column setup matches the
        ''' protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As POAGView.POAGTable)
            MyBase.New("FRSTTYPBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands InitClone a fresh instance built by the protected constructor, which passes no
        ''' parent table to the base.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FRSTTYPBERTable)
        End Function

#End Region

#Region "Table overrides"

        ''' <summary>
        ''' Adds all eight columns to Columns. A column built in the constructors but left out here
        ''' would not be registered with the table.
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

        ''' <summary>
        ''' Picks a view constructor from the runtime type of parentRow. Nothing gives a top-level
        ''' view over this table; otherwise a POAG row view, a POAG table row, a FRSTTYPBER row view
        ''' and a FRSTTYPBER table row are tested in that order. Any other row type goes to the base
        ''' implementation. For example, a POAGRow parent yields a view built from that row and
        ''' parentRelation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FRSTTYPBERView(Me)
            End If

            'top parent
            If TypeOf (parentRow) Is POAGView.POAGRowView Then
                Return New FRSTTYPBERView(DirectCast(parentRow, POAGView.POAGRowView), parentRelation)
            End If

            'top instance parent
            If TypeOf (parentRow) Is POAGView.POAGTable.POAGRow Then
                Return New FRSTTYPBERView(DirectCast(parentRow, POAGView.POAGTable.POAGRow), parentRelation)
            End If

            'self parent
            If TypeOf (parentRow) Is FRSTTYPBERRowView Then
                Return New FRSTTYPBERView(DirectCast(parentRow, FRSTTYPBERView.FRSTTYPBERRowView), parentRelation)
            End If

            'self instance parent
            If TypeOf (parentRow) Is FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow Then
                Return New FRSTTYPBERView(DirectCast(parentRow, FRSTTYPBERView.FRSTTYPBERTable.FRSTTYPBERRow), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the key column, so every row returned by NewRow
        ''' already has a key value. A row constructed directly with New FRSTTYPBERRow skips this
        ''' step.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FRSTTYPBERRow(Me))
        End Function

        ''' <summary>
        ''' Matches the type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FRSTTYPBERRow)
            End Get
        End Property
#End Region

#Region "Definition and Instance table properties"

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return enumTableKind.Instance
            End Get
        End Property

#End Region

#Region "Row"

        ''' <summary>
        ''' Typed row for FRSTTYPBERTable. Each property casts _container to that table to reach its
        ''' column, and the constructor accepts only that table type.
        ''' </summary>
        Public Class FRSTTYPBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FRSTTYPBERView.FRSTTYPBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read and written as Integer, unlike the other properties of this row, which are all
            ''' strings.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, FRSTTYPBERView.FRSTTYPBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

#End Region
    End Class

#End Region

#Region "Row model"

    Partial Public Class FRSTTYPBERRowView
        Inherits ModelRowView
        ''' <summary>
        ''' Row-view properties go through the view's columns rather than the table's. They cast
        ''' _container to FRSTTYPBERView and the column to ModelColumn(Of String) for [Get] and
        ''' [Set]. The label here is FRSTTYPBER_DESC, not the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FRSTTYPBER_DESC")>
        Public Property FRSTTYPBER_VALUE As String
            Get
                Return [Get](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' The label matches the underlying table column name, VALUEFIC.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property FRSTTYPBER_VALUEFIC As String
            Get
                Return [Get](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property FRSTTYPBER_VALUEQMODE As String
            Get
                Return [Get](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property FRSTTYPBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property
        ''' <summary>
        ''' Labeled with the bare table name FRSTTYPBER, although it carries the VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("FRSTTYPBER")>
        Public Property FRSTTYPBER_VALUEDB As String
            Get
                Return [Get](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(DirectCast(_container, FRSTTYPBERView).FRSTTYPBER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property
    End Class

#End Region

End Class
End Namespace
