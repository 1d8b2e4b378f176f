' Defines a list-kind table whose rows hold a PKEY primary key, REFPKEY, an integer IDX and five
' string value columns, together with a view that exposes only the five value columns under names
' prefixed with GRBEZSINGS2BER. The table can sit under a K021Table. Its CreateView picks one of
' the view constructors by the runtime type of the parent row. Typed rows read and write through
' the columns of their container table. Row views go through the view's ModelColumn wrappers, and
' CreateColumns builds each wrapper from the matching table column. The row-view properties depend
' on the fields that CreateColumns fills, so those fields hold Nothing until it has run.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Imports PO7DataClassLibrary.BaseTypes.P6.K021.K021View.K021Table
Imports PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow
Imports PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS2BERView.GRBEZSINGS2BERTable
Imports PO7DataClassLibrary.BaseTypes.P6.K021.GRBEZSINGS2BERView


Namespace BaseTypes.P6.K021
Partial Public Class GRBEZSINGS2BERView
    Inherits ObroFen.Data.Specialized.ModelView
#Region "View related functions"

#Region "Column declarations"

    ''' <summary>
    ''' Each field wraps one table column under a prefixed name. CreateColumns assigns them, and the
    ''' read-only properties below return them unchanged.
    ''' </summary>
    Protected _GRBEZSINGS2BER_VALUEColumn As ModelColumn(Of String, String)
    Protected _GRBEZSINGS2BER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _GRBEZSINGS2BER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _GRBEZSINGS2BER_VALUEDBColumn As ModelColumn(Of String, String)


#End Region

#Region "Constructor(s)"

    ''' <summary>
    ''' Builds a view over the table alone, with no parent row. CreateView uses it when parentRow is
    ''' Nothing. Every constructor passes the same view name "K021_GRBEZSINGS2BER" to the base.
    ''' </summary>
    Public Sub New(ByVal mt As GRBEZSINGS2BERTable)
        MyBase.New("K021_GRBEZSINGS2BER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent. CreateView
    ''' selects one by TypeOf test, so the parent can be a K021 row view, a K021 row, or a row or
    ''' row view of this same table, each joined through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZSINGS2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZSINGS2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZSINGS2BERRowView, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZSINGS2BER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRBEZSINGS2BERRow, ByVal relation As ModelRelation)
        MyBase.New("K021_GRBEZSINGS2BER", parentRow, relation)
    End Sub

#End Region

#Region "Properties inited in ctor"

    ''' <summary>
    ''' Fetches the entry stored in _tables under "GRBEZSINGS2BER", the name both table constructors
    ''' give their base, and casts it. If the entry is of another type, or comes back as Nothing,
    ''' this line or the first td access throws before any view column is added.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim td As GRBEZSINGS2BERTable = CType(_tables("GRBEZSINGS2BER"), GRBEZSINGS2BERTable)
        ' Only the five value columns get a view column, so row views expose no PKEY, REFPKEY or
        ' IDX. They are added in the same order as the value columns in the table's AddColumns.
        _GRBEZSINGS2BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZSINGS2BER_VALUE", td.VALUEColumn)
        Columns.Add(_GRBEZSINGS2BER_VALUEColumn)

        _GRBEZSINGS2BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZSINGS2BER_VALUEFIC", td.VALUEFICColumn)
        Columns.Add(_GRBEZSINGS2BER_VALUEFICColumn)

        _GRBEZSINGS2BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZSINGS2BER_VALUEQMODE", td.VALUEQMODEColumn)
        Columns.Add(_GRBEZSINGS2BER_VALUEQMODEColumn)

        _GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZSINGS2BER_VALUEINFOCONDPARAM", td.VALUEINFOCONDPARAMColumn)
        Columns.Add(_GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn)

        _GRBEZSINGS2BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZSINGS2BER_VALUEDB", td.VALUEDBColumn)
        Columns.Add(_GRBEZSINGS2BER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Returns the wrapper set by CreateColumns. The row-view properties convert it to
    ''' ModelColumn(Of String) to read and write values.
    ''' </summary>
    Public ReadOnly Property GRBEZSINGS2BER_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _GRBEZSINGS2BER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GRBEZSINGS2BER_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _GRBEZSINGS2BER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GRBEZSINGS2BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _GRBEZSINGS2BER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRBEZSINGS2BER_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _GRBEZSINGS2BER_VALUEDBColumn
        End Get
    End Property


#End Region


#End Region


    ''' <summary>
    ''' Wraps an inner table row in a GRBEZSINGS2BERRowView bound to this view. The CType throws
    ''' InvalidCastException if the inner row is not a GRBEZSINGS2BERRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New GRBEZSINGS2BERRowView(Me, CType(innerRow, GRBEZSINGS2BERRow))
    End Function

    ''' <summary>
    ''' Reports the same row-view type that NewRow creates, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(GRBEZSINGS2BERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the stored data. PKEY is the only column created with IsPKey set, IDX is created with
    ''' 0 where the string columns pass Nothing, and every column gets an empty filter array.
    ''' </summary>
    Public Class GRBEZSINGS2BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These ReadOnly fields can be assigned only in the constructors. Both constructors create
        ''' all eight before calling AddColumns, which adds them as they are at that moment.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor used by Clone, so a clone is built without a parent table. It
        ''' repeats the column setup of the public constructor, and both must be edited together to
        ''' keep a clone's columns identical to the source's.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GRBEZSINGS2BER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the table under a K021Table parent. Columns must exist before AddColumns and
        ''' InitClass run, because AddColumns would otherwise add Nothing entries.
        ''' </summary>
        Public Sub New(ByVal parentTable As K021View.K021Table)
            MyBase.New("GRBEZSINGS2BER", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Creates an empty table through the protected constructor and returns whatever InitClone
        ''' produces from it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New GRBEZSINGS2BERTable())
        End Function

        ''' <summary>
        ''' Fixes the column order: PKEY, REFPKEY and IDX first, then the five value columns in the
        ''' order the view's CreateColumns also uses.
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
        ''' The TypeOf checks run in order and the first match wins; any other parent type falls
        ''' through to the base CreateView. Example: a K021RowView parent yields a
        ''' GRBEZSINGS2BERView built from that row and parentRelation. A parentRow of Nothing yields
        ''' a view over this table alone, and parentRelation is then not used.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim d As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                d = New GRBEZSINGS2BERView(Me)
            ElseIf TypeOf parentRow Is K021View.K021RowView Then
                d = New GRBEZSINGS2BERView(CType(parentRow, K021View.K021RowView), parentRelation)
            ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
                d = New GRBEZSINGS2BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
            ElseIf TypeOf parentRow Is GRBEZSINGS2BERRowView Then
                d = New GRBEZSINGS2BERView(CType(parentRow, GRBEZSINGS2BERRowView), parentRelation)
            ElseIf TypeOf parentRow Is GRBEZSINGS2BERRow Then
                d = New GRBEZSINGS2BERView(CType(parentRow, GRBEZSINGS2BERRow), parentRelation)
            Else
                d = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return d
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn, so
        ''' a row made by NewRow starts with that key filled in rather than empty.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a row bound to this table and runs it through InitRow before returning it, so
        ''' callers always receive a row whose key is already set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New GRBEZSINGS2BERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(GRBEZSINGS2BERRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns List for every instance; the value does not depend on any state of the table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.List
            End Get
        End Property

        ''' <summary>
        ''' Typed row over the table. Each property finds its column by casting _container to
        ''' GRBEZSINGS2BERTable, so DirectCast throws InvalidCastException if the row's container is
        ''' any other table type.
        ''' </summary>
        Public Class GRBEZSINGS2BERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As GRBEZSINGS2BERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is normally filled by InitRow at creation. Setting it here replaces the
            ''' identifier that InitRow wrote.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only integer column, read and written with Integer as the type argument
            ''' to Get and Set.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, GRBEZSINGS2BERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(_container, GRBEZSINGS2BERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter parameter is named newValue instead of value; the behaviour is the same
            ''' as the other properties.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEColumn)
                End Get
                Set(ByVal newValue As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last stored column, matching the VALUEDB wrapper that the view's CreateColumns
            ''' builds.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(_container, GRBEZSINGS2BERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class GRBEZSINGS2BERRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row-view properties reach values through the view, not the table: _container is cast to
        ''' GRBEZSINGS2BERView, its wrapper column is converted with CType to ModelColumn(Of
        ''' String), and that column is passed to Get or Set. Each attribute string is the display
        ''' name reported for the property through System.ComponentModel.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRBEZSINGS2BER_DESC")>
        Public Property GRBEZSINGS2BER_VALUE() As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as above, here for the VALUEFIC wrapper built in CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property GRBEZSINGS2BER_VALUEFIC() As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEFICColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEFICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property GRBEZSINGS2BER_VALUEQMODE() As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEQMODEColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEQMODEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern, for the VALUEINFOCONDPARAM wrapper.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property GRBEZSINGS2BER_VALUEINFOCONDPARAM() As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the five view properties. Like the others, it works only when the row view's
        ''' container is a GRBEZSINGS2BERView; any other container makes DirectCast throw
        ''' InvalidCastException.
        ''' </summary>
        <System.ComponentModel.DisplayName("GRBEZSINGS2BER")>
        Public Property GRBEZSINGS2BER_VALUEDB() As String
            Get
                Return Me.[Get](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEDBColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(DirectCast(_container, GRBEZSINGS2BERView).GRBEZSINGS2BER_VALUEDBColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class


End Class
End Namespace
