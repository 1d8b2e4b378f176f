' Defines a list-kind table of filter entries that hangs under a STAK parent, a view that projects
' part of that table, and typed row classes for both. FILTERBEZBERTable holds eight columns: a
' primary key, a parent reference key, an integer index and five string values; its nested
' FILTERBEZBERRow exposes each one as a typed property. FILTERBEZBERView exposes the five value
' columns under names prefixed with FILTERBEZBER_, each bound to the matching table column.
' FILTERBEZBERRowView reads and writes through those view columns. The table's CreateView chooses
' a view constructor by the type of the parent row, and the view's NewRow wraps each inner table
' row in a row view.
Imports System.ComponentModel
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.STAK
Partial Public Class FILTERBEZBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view column fields are assigned in CreateColumns and returned by the public properties
    ''' below, which FILTERBEZBERRowView reads on every get and set.
    ''' </summary>
    Protected _FILTERBEZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _FILTERBEZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FILTERBEZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FILTERBEZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FILTERBEZBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the table with no parent row; CreateView uses it when the parent row is
    ''' Nothing. Every constructor passes the same view name "STAK_FILTERBEZBER".
    ''' </summary>
    Public Sub New(mt As FILTERBEZBERTable)
        MyBase.New("STAK_FILTERBEZBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads match the CreateView branches one for one: two take a STAK
    ''' parent, as a row view or as a raw row, and two take a FILTERBEZBER parent, so entries can
    ''' also be nested under other entries.
    ''' </summary>
    Public Sub New(parentRow As STAKView.STAKRowView, relation As ModelRelation)
        MyBase.New("STAK_FILTERBEZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As STAKView.STAKTable.STAKRow, relation As ModelRelation)
        MyBase.New("STAK_FILTERBEZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FILTERBEZBERRowView, relation As ModelRelation)
        MyBase.New("STAK_FILTERBEZBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FILTERBEZBERTable.FILTERBEZBERRow, relation As ModelRelation)
        MyBase.New("STAK_FILTERBEZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the table stored under "FILTERBEZBER", the name the table passes to MyBase.New, and
    ''' casts it; an entry of any other type makes CType throw InvalidCastException. PKEY, REFPKEY
    ''' and IDX get no view column, so a row view cannot reach them through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim d As FILTERBEZBERTable = CType(_tables.Value("FILTERBEZBER"), FILTERBEZBERTable)
        ' Each view column pairs a prefixed view name with the table column it wraps, and the last
        ' two arguments are passed as Nothing; columns are added in the same order the table
        ' declares its value columns.
        _FILTERBEZBER_VALUEColumn = New ModelColumn(Of String, String)("FILTERBEZBER_VALUE", d.VALUEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FILTERBEZBER_VALUEColumn)
        _FILTERBEZBER_VALUEFICColumn = New ModelColumn(Of String, String)("FILTERBEZBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FILTERBEZBER_VALUEFICColumn)
        _FILTERBEZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTERBEZBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FILTERBEZBER_VALUEQMODEColumn)
        _FILTERBEZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTERBEZBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FILTERBEZBER_VALUEINFOCONDPARAMColumn)
        _FILTERBEZBER_VALUEDBColumn = New ModelColumn(Of String, String)("FILTERBEZBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
        MyBase.Columns.Add(_FILTERBEZBER_VALUEDBColumn)
    End Sub

    Public ReadOnly Property FILTERBEZBER_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FILTERBEZBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FILTERBEZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FILTERBEZBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FILTERBEZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FILTERBEZBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FILTERBEZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FILTERBEZBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FILTERBEZBER_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FILTERBEZBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The base hands in the inner table row; if it is not a FILTERBEZBERRow, CType throws instead
    ''' of producing a row view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New FILTERBEZBERRowView(Me, CType(innerRow, FILTERBEZBERTable.FILTERBEZBERRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow builds, so RowType and the created rows stay consistent.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(FILTERBEZBERRowView)
        End Get
    End Property

    Public Class FILTERBEZBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' PKEY is the only column flagged IsPKey; InitRow fills it for each row created through
        ''' NewRow.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
        }
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' IDX is the only non-string column and is created with 0 as its second argument, where
        ''' every string column gets Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)

        ''' <summary>
        ''' Field initializers run after MyBase.New and before the rest of the constructor body, so
        ''' these columns already exist when AddColumns adds them.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Used by Clone, so it builds a table without a parent. It runs AddColumns and InitClass
        ''' in the same order as the public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FILTERBEZBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As STAKView.STAKTable)
            MyBase.New("FILTERBEZBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands an empty, parentless table to InitClone; any copying of columns or rows happens
        ''' there.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FILTERBEZBERTable())
        End Function

        ''' <summary>
        ''' Adds the key, the parent reference and the index first, then the five value columns in
        ''' declaration order; this is the column order of the table.
        ''' </summary>
        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The branches are checked in order, and the first type that matches wins. For example, a
        ''' STAKRowView parent takes the second branch and gets a view tied to parentRelation. A
        ''' parent of any type not listed falls through to the base implementation, and a Nothing
        ''' parent gives a view over the whole table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim d As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                d = New FILTERBEZBERView(Me)
            ElseIf TypeOf parentRow Is STAKView.STAKRowView Then
                d = New FILTERBEZBERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
            ElseIf TypeOf parentRow Is STAKView.STAKTable.STAKRow Then
                d = New FILTERBEZBERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
            ElseIf TypeOf parentRow Is FILTERBEZBERRowView Then
                d = New FILTERBEZBERView(CType(parentRow, FILTERBEZBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is FILTERBEZBERRow Then
                d = New FILTERBEZBERView(CType(parentRow, FILTERBEZBERRow), parentRelation)
            Else
                d = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return d
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so each new row starts with
        ''' a key without any caller setting PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row created here goes through InitRow before it is returned, so its key is set
        ''' before the caller sees it.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FILTERBEZBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FILTERBEZBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                ' Marks this table as a list kind, with rows ordered as entries under a parent
                ' rather than as a single record.
                Return enumTableKind.List
            End Get
        End Property

        ''' <summary>
        ''' Every property casts _container to FILTERBEZBERTable to find its column object, so a row
        ''' held by any other container throws on access. Values are read and stored through the
        ''' base Get and Set, keyed by that column.
        ''' </summary>
        Public Class FILTERBEZBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FILTERBEZBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Declared as Integer to match the Int32 column, so Get and Set use the same type
            ''' parameter as the column.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, FILTERBEZBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, FILTERBEZBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, FILTERBEZBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FILTERBEZBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class



    Partial Public Class FILTERBEZBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' The DisplayName labels differ from the property names. VALUE shows as
        ''' "FILTERBEZBER_DESC", VALUEDB shows as "FILTERBEZBER", and the other three show their
        ''' bare suffix. Each accessor casts _container to FILTERBEZBERView and goes through the
        ''' view column built in CreateColumns.
        ''' </summary>
        <DisplayName("FILTERBEZBER_DESC")>
        Public Property FILTERBEZBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEFIC")>
        Public Property FILTERBEZBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property FILTERBEZBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property FILTERBEZBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property carries the table's own name as its display label, while the property
        ''' itself is named after the VALUEDB column.
        ''' </summary>
        <DisplayName("FILTERBEZBER")>
        Public Property FILTERBEZBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, FILTERBEZBERView).FILTERBEZBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class

End Class
End Namespace
