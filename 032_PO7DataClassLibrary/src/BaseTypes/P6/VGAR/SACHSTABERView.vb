' Defines a child table named SACHSTABER, its typed row, and a view that republishes five of the
' table's value columns under SACHSTABER_-prefixed names. SACHSTABERTable owns the eight raw
' columns and creates rows. Its CreateView picks a SACHSTABERView constructor from the runtime
' type of the parent row. The view's CreateColumns wraps each value column in a ModelColumn, which
' the SACHSTABERRowView properties then read and write, and the view's NewRow wraps each inner
' SACHSTABERRow in such a row view. A value therefore passes from a table column, through a view
' column, to a row-view property.
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.Data.SqlClient
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.P6.VGAR

    Partial Public Class SACHSTABERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields stay Nothing until CreateColumns assigns them. Each wraps one
        ''' SACHSTABERTable column, and both the read-only properties below and the
        ''' SACHSTABERRowView accessors read the column through these fields.
        ''' </summary>
        Protected _SACHSTABER_VALUEColumn As ModelColumn(Of String, String)
        Protected _SACHSTABER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SACHSTABER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SACHSTABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SACHSTABER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over the whole table with no parent row; SACHSTABERTable.CreateView uses
        ''' it when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As SACHSTABERTable)
            MyBase.New("VGAR_SACHSTABER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the parent's type, so CreateView can pass a
        ''' row view or a raw row of either VGAR or SACHSTABER itself; each forwards the same view
        ''' name and relation to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As VGARView.VGARRowView, ByVal relation As ModelRelation)
            MyBase.New("VGAR_SACHSTABER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As VGARView.VGARTable.VGARRow, ByVal relation As ModelRelation)
            MyBase.New("VGAR_SACHSTABER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As SACHSTABERRowView, ByVal relation As ModelRelation)
            MyBase.New("VGAR_SACHSTABER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As SACHSTABERTable.SACHSTABERRow, ByVal relation As ModelRelation)
            MyBase.New("VGAR_SACHSTABER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the table registered under "SACHSTABER" in _tables and casts it, so this throws
        ''' if that entry holds another type. Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
        ''' and VALUEDB are wrapped; PKEY, REFPKEY and IDX get no view column. Each column is added
        ''' to Columns right after it is created, so the collection order matches the order here,
        ''' starting with SACHSTABER_VALUE at position 0.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            With CType(_tables.Value("SACHSTABER"), SACHSTABERTable)
                _SACHSTABER_VALUEColumn = New ModelColumn(Of String, String)("SACHSTABER_VALUE", .VALUEColumn)
                Me.Columns.Add(_SACHSTABER_VALUEColumn)
                _SACHSTABER_VALUEFICColumn = New ModelColumn(Of String, String)("SACHSTABER_VALUEFIC", .VALUEFICColumn)
                Me.Columns.Add(_SACHSTABER_VALUEFICColumn)
                _SACHSTABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SACHSTABER_VALUEQMODE", .VALUEQMODEColumn)
                Me.Columns.Add(_SACHSTABER_VALUEQMODEColumn)
                _SACHSTABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SACHSTABER_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(_SACHSTABER_VALUEINFOCONDPARAMColumn)
                _SACHSTABER_VALUEDBColumn = New ModelColumn(Of String, String)("SACHSTABER_VALUEDB", .VALUEDBColumn)
                Me.Columns.Add(_SACHSTABER_VALUEDBColumn)

            End With
        End Sub

        ''' <summary>
        ''' Returns Nothing if read before CreateColumns has run, like the four column properties
        ''' after it.
        ''' </summary>
        Public ReadOnly Property SACHSTABER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SACHSTABER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SACHSTABER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SACHSTABER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SACHSTABER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SACHSTABER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SACHSTABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SACHSTABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SACHSTABER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SACHSTABER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException when the inner row is not a SACHSTABERRow, so
        ''' this view only works over rows made by SACHSTABERTable.
        ''' </summary>
        Protected Overrides Overloads Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New SACHSTABERRowView(Me, DirectCast(innerRow, SACHSTABERTable.SACHSTABERRow))
        End Function
        ''' <summary>
        ''' Reports the same type that NewRow builds, so the two must be changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(SACHSTABERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the raw SACHSTABER columns and reports itself as a child table; rows it makes are
        ''' SACHSTABERRow, and views it makes are SACHSTABERView.
        ''' </summary>
        Public Class SACHSTABERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Field initializers run after MyBase.New but before the rest of either constructor,
            ''' so these columns already exist when AddColumns adds them. Each table instance gets
            ''' its own column objects, and PKEY is the only one flagged as a key.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Creates a table with no parent; Clone relies on this constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SACHSTABER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' AddColumns runs before InitClass, so by the time InitClass is called all eight
            ''' columns are already in Columns.
            ''' </summary>
            Public Sub New(ByVal parentTable As VGARView.VGARTable)
                MyBase.New("SACHSTABER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built with the parentless constructor, so it holds fresh column objects
            ''' of its own before it is handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SACHSTABERTable())
            End Function

            ''' <summary>
            ''' The order fixes each column's position in Columns: PKEY at 0, REFPKEY at 1, IDX at
            ''' 2, then the five value columns at 3 to 7.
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
            ''' A parent of Nothing gives a whole-table view. Otherwise the first matching parent
            ''' type picks the constructor, and any other parent type falls through to the base
            ''' implementation. Example: a VGARRowView parent yields a view bound to that row
            ''' through the given relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New SACHSTABERView(Me)
                ElseIf TypeOf parentRow Is VGARView.VGARRowView Then
                    Return New SACHSTABERView(DirectCast(parentRow, VGARView.VGARRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
                    Return New SACHSTABERView(DirectCast(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                ElseIf TypeOf parentRow Is SACHSTABERRowView Then
                    Return New SACHSTABERView(DirectCast(parentRow, SACHSTABERRowView), parentRelation)
                ElseIf TypeOf parentRow Is SACHSTABERTable.SACHSTABERRow Then
                    Return New SACHSTABERView(DirectCast(parentRow, SACHSTABERTable.SACHSTABERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the base's primary-key column, so each row
            ''' returned by NewRow starts with a key already set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SACHSTABERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SACHSTABERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property

            ''' <summary>
            ''' Each accessor casts _container to SACHSTABERTable and reads or writes through that
            ''' table's column field, so the row depends on being held by a SACHSTABERTable.
            ''' </summary>
            Public Class SACHSTABERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As SACHSTABERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).PKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' REFPKEY and IDX are reachable through this row only; SACHSTABERView creates no
                ''' column for them.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column, so it is read and written with Get(Of Integer)
                ''' and Set(Of Integer) rather than the String form used by the others.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, SACHSTABERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, SACHSTABERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, SACHSTABERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, SACHSTABERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class SACHSTABERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that System.ComponentModel consumers, such as data-bound
            ''' grids, show for a property; this property is labelled "SACHSTABER_DESC", not its own
            ''' name. Its accessors cast _container to SACHSTABERView and go through the view
            ''' column, which wraps the table's VALUE column.
            ''' </summary>
            <System.ComponentModel.DisplayName("SACHSTABER_DESC")> _
            Public Property SACHSTABER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are labelled with the bare table column
            ''' names, without the SACHSTABER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property SACHSTABER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property SACHSTABER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property SACHSTABER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled plain "SACHSTABER", so a bound display shows VALUEDB's value under that
            ''' heading while SACHSTABER_VALUE appears as "SACHSTABER_DESC".
            ''' </summary>
            <System.ComponentModel.DisplayName("SACHSTABER")> _
            Public Property SACHSTABER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, SACHSTABERView).SACHSTABER_VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

End Namespace
