' Presents a table of string values as a view that exposes five of its columns under prefixed
' names. The nested UZZUOBERTable defines eight columns (a primary key PKEY, REFPKEY, an integer
' IDX and five string value columns) and fills each new row's primary key from its row identifier.
' UZZUOBERView.CreateColumns finds that table under "UZZUOBER" in _tables and wraps each value
' column in a view column. NewRow wraps each inner row in a UZZUOBERRowView, whose properties read
' and write through those view columns. The table's CreateView chooses which view constructor to
' call from the runtime type of the parent row.
Imports System.ComponentModel

Namespace BaseTypes.P6.IDSF
Partial Public Class UZZUOBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields stay Nothing until CreateColumns assigns them. Until then, the public
    ''' properties and the row-view accessors that read them get Nothing.
    ''' </summary>
    Protected _UZZUOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UZZUOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UZZUOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UZZUOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UZZUOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' All constructors pass the same view name "IDSF_UZZUOBER" to the base. This one builds a view
    ''' over the table itself, with no parent row or relation.
    ''' </summary>
    Public Sub New(ByVal mt As UZZUOBERTable)
        MyBase.New("IDSF_UZZUOBER", mt)
    End Sub

    ''' <summary>
    ''' The four parented constructors differ only in the static type of the parent row. This lets
    ''' CreateView forward each type it recognises without another cast.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("IDSF_UZZUOBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("IDSF_UZZUOBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As UZZUOBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("IDSF_UZZUOBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As UZZUOBERTable.UZZUOBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("IDSF_UZZUOBER", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' CType throws InvalidCastException if the entry stored under "UZZUOBER" is not a
        ' UZZUOBERTable. The key matches the name UZZUOBERTable passes to its base constructor.
        Dim mt As UZZUOBERTable = CType(_tables.Value("UZZUOBER"), UZZUOBERTable)

        ' Each view column pairs a prefixed view name with the matching table column. PKEY,
        ' REFPKEY and IDX get no view column, so row views cannot reach those values through this
        ' class. The order of the Add calls sets the order of the view's columns.
        _UZZUOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZZUOBER_VALUE", mt.VALUEColumn)
        Columns.Add(_UZZUOBER_VALUEColumn)
        _UZZUOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZZUOBER_VALUEFIC", mt.VALUEFICColumn)
        Columns.Add(_UZZUOBER_VALUEFICColumn)
        _UZZUOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZZUOBER_VALUEQMODE", mt.VALUEQMODEColumn)
        Columns.Add(_UZZUOBER_VALUEQMODEColumn)
        _UZZUOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZZUOBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn)
        Columns.Add(_UZZUOBER_VALUEINFOCONDPARAMColumn)
        _UZZUOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("UZZUOBER_VALUEDB", mt.VALUEDBColumn)
        Columns.Add(_UZZUOBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The five read-only properties only return the fields set in CreateColumns. UZZUOBERRowView
    ''' casts its container to UZZUOBERView and goes through these properties for every get and set.
    ''' </summary>
    Public ReadOnly Property UZZUOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UZZUOBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property UZZUOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UZZUOBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property UZZUOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UZZUOBER_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property UZZUOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UZZUOBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property UZZUOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _UZZUOBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' CType throws InvalidCastException when innerRow is not a UZZUOBERRow, so this view only
    ''' wraps rows of its own table type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New UZZUOBERRowView(Me, CType(innerRow, UZZUOBERTable.UZZUOBERRow))
    End Function

    ''' <summary>
    ''' Reports the row-view type, not the inner table row type that UZZUOBERTable.RowType returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(UZZUOBERRowView)
        End Get
    End Property

    Public Class UZZUOBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' In Visual Basic these field initialisers run right after the MyBase.New call and before
        ''' the rest of the constructor body. That order means the columns already exist when
        ''' AddColumns registers them. PKEYColumn alone is marked as the primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        ''' <summary>
        ''' Used by Clone to build an empty instance with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("UZZUOBER")
            ' The columns are registered before InitClass runs, so anything InitClass does can
            ' already see all eight columns.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table to a parent IDSF table through the base constructor and then runs
        ''' the same column registration and InitClass steps.
        ''' </summary>
        Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
            MyBase.New("UZZUOBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds a new, parentless table through the protected constructor and lets
        ''' InitClone fill it from this instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New UZZUOBERTable)
        End Function

        ''' <summary>
        ''' Columns are added in a fixed order: key, reference key, IDX, then the five value
        ''' columns.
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
        ''' A Nothing parentRow gives an unparented view, and in that case parentRelation is
        ''' ignored. Otherwise the type tests run in order, and the first match chooses the
        ''' constructor. For example, an IDSFView.IDSFRowView parent reaches the second test. Parent
        ''' types not listed here go to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then Return New UZZUOBERView(Me)
            If TypeOf parentRow Is IDSFView.IDSFRowView Then Return New UZZUOBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
            If TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then Return New UZZUOBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
            If TypeOf parentRow Is UZZUOBERRowView Then Return New UZZUOBERView(CType(parentRow, UZZUOBERRowView), parentRelation)
            If TypeOf parentRow Is UZZUOBERTable.UZZUOBERRow Then Return New UZZUOBERView(CType(parentRow, UZZUOBERTable.UZZUOBERRow), parentRelation)
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The primary key cell is filled from the row's own RowIdentifier. This gives every
            ' row from NewRow a key before it is returned.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' New rows are always passed through InitRow, so they never leave this method without
            ' a primary key.
            Return InitRow(New UZZUOBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UZZUOBERRow)
            End Get
        End Property
        ''' <summary>
        ''' Classifies this table as PatConstants.enumTableKind.Dump for code that checks the kind
        ''' of table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Dump
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to UZZUOBERTable with DirectCast on every access. A row
        ''' whose container is any other type throws InvalidCastException on its first read or
        ''' write.
        ''' </summary>
        Public Class UZZUOBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As UZZUOBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' REFPKEY and IDX are stored here but are not exposed by UZZUOBERView or
            ''' UZZUOBERRowView.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only non-string column, so it is read and written with the Integer
            ''' versions of Get and Set.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, UZZUOBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, UZZUOBERTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The setter parameter is named newValue, unlike the others, but it behaves the same
            ''' as the other setters.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).VALUEColumn, newValue)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, UZZUOBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, UZZUOBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class UZZUOBERRowView
        Inherits ObroFen.Data.ModelRowView
        ''' <summary>
        ''' Row-view properties go through the view's columns rather than the table's. The
        ''' DisplayName attributes set the labels that attribute-aware consumers show. For example,
        ''' UZZUOBER_VALUE appears as "UZZUOBER_DESC".
        ''' </summary>
        <DisplayName("UZZUOBER_DESC")>
        Public Property UZZUOBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEFIC")>
        Public Property UZZUOBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("VALUEQMODE")>
        Public Property UZZUOBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property UZZUOBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This property is labelled "UZZUOBER" rather than a name derived from VALUEDB. Changing
        ''' the attribute text changes what bound displays show.
        ''' </summary>
        <DisplayName("UZZUOBER")>
        Public Property UZZUOBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, UZZUOBERView).UZZUOBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
