' Exposes filter entries that belong under the STAK model as a typed view. FILTERIDBERTable stores
' eight columns per row, and FILTERIDBERView projects five of them (VALUE, VALUEFIC, VALUEQMODE,
' VALUEINFOCONDPARAM, VALUEDB) as view columns. A view covers either the whole table or the rows
' reached from a parent row through a ModelRelation, and the table's CreateView picks the matching
' view constructor from the parent row's runtime type. CreateColumns binds each view column to its
' table column, and NewRow wraps each table row in a FILTERIDBERRowView. The typed properties on
' both row classes read and write through the base Get and Set calls, keyed by the column objects
' held on the table and the view.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces


Namespace BaseTypes.P6.STAK

    Partial Public Class FILTERIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns, each assigned once in CreateColumns and bound to the table column
        ''' with the same suffix; until CreateColumns has run they are Nothing, and so are the
        ''' properties that return them.
        ''' </summary>
        Protected _FILTERIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _FILTERIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _FILTERIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _FILTERIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _FILTERIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Views the table as a whole; every constructor of this class passes the same name
        ''' "STAK_FILTERIDBER" to the base.
        ''' </summary>
        Public Sub New(ByVal mt As FILTERIDBERTable)
            MyBase.New("STAK_FILTERIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds the view from a STAK parent row view and the relation that links it to these
        ''' rows; the next constructor takes the same parent as a plain STAK row.
        ''' </summary>
        Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
            MyBase.New("STAK_FILTERIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, ByVal relation As ModelRelation)
            MyBase.New("STAK_FILTERIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' These two accept a FILTERIDBER row or row view as parent, so one filter entry can be the
        ''' parent of another FILTERIDBER view through relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As FILTERIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("STAK_FILTERIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FILTERIDBERTable.FILTERIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("STAK_FILTERIDBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The key "FILTERIDBER" matches the name the table passes to its base constructor;
            ' DirectCast throws InvalidCastException if the stored entry is a non-null object of
            ' another type.
            Dim mt As FILTERIDBERTable = DirectCast(_tables.Value("FILTERIDBER"), FILTERIDBERTable)

            ' Only five of the table's eight columns are bound here; PKEY, REFPKEY and IDX get no
            ' view column, so the row view has no properties for them. Each column is added to
            ' Columns right after it is built, in the same order as in the table.
            _FILTERIDBER_VALUEColumn = New ModelColumn(Of String, String)("FILTERIDBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FILTERIDBER_VALUEColumn)

            _FILTERIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("FILTERIDBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FILTERIDBER_VALUEFICColumn)

            _FILTERIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTERIDBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FILTERIDBER_VALUEQMODEColumn)

            _FILTERIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTERIDBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FILTERIDBER_VALUEINFOCONDPARAMColumn)

            _FILTERIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("FILTERIDBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_FILTERIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the column built in CreateColumns; the row view passes this same object to Get
        ''' and Set.
        ''' </summary>
        Public ReadOnly Property FILTERIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _FILTERIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FILTERIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _FILTERIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FILTERIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _FILTERIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FILTERIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _FILTERIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FILTERIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _FILTERIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' innerRow must be a FILTERIDBERRow, which is what FILTERIDBERTable.NewRow produces; any
        ''' other row type makes DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FILTERIDBERRowView(Me, DirectCast(innerRow, FILTERIDBERTable.FILTERIDBERRow))
        End Function

        ''' <summary>
        ''' Must stay in step with NewRow, which produces FILTERIDBERRowView instances.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FILTERIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Storage side of the filter entries: each row carries a key PKEY, a REFPKEY and an
        ''' integer IDX alongside the five string values the view exposes.
        ''' </summary>
        Public Class FILTERIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEYColumn is the only column flagged IsPKey; IDX is the only one created with a
            ''' second argument other than Nothing, namely 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Used by Clone. AddColumns runs before InitClass, so all eight columns are already in
            ''' Columns when InitClass is called.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FILTERIDBER")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Ties the table to a STAK parent table; the column setup runs in the same order as in
            ''' the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As STAKView.STAKTable)
                MyBase.New("FILTERIDBER", parentTable)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a fresh table that has no parent but a full column set, and hands it to
            ''' InitClone to be filled from this one.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FILTERIDBERTable())
            End Function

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
            ''' Checks parentRow in this order: Nothing yields a view of the whole table; STAK row
            ''' views and rows, then FILTERIDBER row views and rows, each reach the matching
            ''' constructor; any other type falls back to the base implementation. For example, a
            ''' STAKRowView parent gives a FILTERIDBERView built from that row view and
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New FILTERIDBERView(Me)
                ElseIf (TypeOf parentRow Is STAKView.STAKRowView) Then
                    Return New FILTERIDBERView(DirectCast(parentRow, STAKView.STAKRowView), parentRelation)
                ElseIf (TypeOf parentRow Is STAKView.STAKTable.STAKRow) Then
                    Return New FILTERIDBERView(DirectCast(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
                ElseIf (TypeOf parentRow Is FILTERIDBERView.FILTERIDBERRowView) Then
                    Return New FILTERIDBERView(DirectCast(parentRow, FILTERIDBERView.FILTERIDBERRowView), parentRelation)
                ElseIf (TypeOf parentRow Is FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow) Then
                    Return New FILTERIDBERView(DirectCast(parentRow, FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Seeds the primary key with the row's RowIdentifier, so a new row has a key
                ' before any value is set. NewRow runs every row it creates through this step.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creating a FILTERIDBERRow directly with its constructor skips InitRow and the key
            ''' seeding it does.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FILTERIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FILTERIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Every instance reports ReportsBase; nothing in the class varies it.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ReportsBase
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to FILTERIDBERTable to find its column, so the row
            ''' must sit in a FILTERIDBERTable or the cast throws.
            ''' </summary>
            Public Class FILTERIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As FILTERIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the key InitRow seeded from RowIdentifier; setting it replaces that value.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Integer property, matching the Integer column created with 0 as its
                ''' second argument.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](DirectCast(_container, FILTERIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, FILTERIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, FILTERIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class FILTERIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Display names don't always follow the property names: FILTERIDBER_VALUE shows as
            ''' FILTERIDBER_DESC and FILTERIDBER_VALUEDB as FILTERIDBER, while the other three drop
            ''' the prefix. Each getter and setter casts _container to FILTERIDBERView to reach its
            ''' column, so the row view must belong to one.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILTERIDBER_DESC")>
            Public Property FILTERIDBER_VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FILTERIDBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FILTERIDBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FILTERIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes VALUEDB on the underlying row through the view column that
            ''' CreateColumns bound to VALUEDBColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILTERIDBER")>
            Public Property FILTERIDBER_VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FILTERIDBERView).FILTERIDBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
