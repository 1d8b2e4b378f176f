' TAXSTANDORTBERView exposes the indexed TAXSTANDORTBER table as a view that either stands alone
' over a table or sits below a parent row, which can be a K000 record or another TAXSTANDORTBER
' row. The nested TAXSTANDORTBERTable declares eight columns, creates rows whose key is seeded
' from their row identifier, and in CreateView picks the view constructor that matches the parent
' row's runtime type. The view wraps the five value columns of that table in its own prefixed
' columns in CreateColumns. TAXSTANDORTBERRowView reads and writes only through those wrappers, so
' its properties depend on the wrapper fields being set.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K000
    Partial Public Class TAXSTANDORTBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a view directly over an existing table with no parent; CreateView uses this
        ''' overload when it receives no parent row, and all five constructors pass the same view
        ''' name "K000_TAXSTANDORTBER".
        ''' </summary>
        Public Sub New(ByVal mt As TAXSTANDORTBERView.TAXSTANDORTBERTable)
            MyBase.New("K000_TAXSTANDORTBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view under a K000 row view, reached through the given relation; the next
        ''' three overloads differ only in the parent's type, and CreateView chooses among all four.
        ''' </summary>
        Public Sub New(ByVal parentRow As K000View.K000RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K000_TAXSTANDORTBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K000View.K000Table.K000Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K000_TAXSTANDORTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The parent here comes from this same table, so TAXSTANDORTBER rows can be nested below
        ''' other TAXSTANDORTBER rows through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As TAXSTANDORTBERView.TAXSTANDORTBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K000_TAXSTANDORTBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TAXSTANDORTBERView.TAXSTANDORTBERTable.TAXSTANDORTBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K000_TAXSTANDORTBER", parentRow, relation)
        End Sub

#Region "Table Definition"
        Partial Public Class TAXSTANDORTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless and protected, this constructor creates a table without a parent table
            ''' and is the one Clone uses.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TAXSTANDORTBER")
                ' In Visual Basic, field initializers run right after the MyBase.New call, so
                ' every column field below already holds its ModelColumn when AddColumns reads it.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table as a child of a K000 table, with the same column setup as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As K000View.K000Table)
                MyBase.New("TAXSTANDORTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is a new instance from the protected constructor, so it gets its own
            ''' column objects from the field initializers; it is then handed to InitClone and
            ''' whatever InitClone returns is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TAXSTANDORTBERView.TAXSTANDORTBERTable())
            End Function

#Region "Columns"
            ''' <summary>
            ''' Spaltendefinitionen für die Tabelle 'TAXSTANDORTBER'
            ''' </summary>
            Protected Sub AddColumns()
                ' The key columns come first, followed by the five value columns that the view
                ' wraps in CreateColumns; a new column needs a field, an Add here and a row
                ' property.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
#End Region

#Region "Init Table"
            ''' <summary>
            ''' Dispatches on the parent row's runtime type: Nothing gives a standalone view over
            ''' this table, K000 row views or rows give a view under a K000 record, and this table's
            ''' own row views or rows give a nested view. Any other type falls through to the base
            ''' class. For example, a K000Row with relation R yields New TAXSTANDORTBERView(row, R).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New TAXSTANDORTBERView(Me)
                ElseIf TypeOf parentRow Is K000View.K000RowView Then
                    Return New TAXSTANDORTBERView(CType(parentRow, K000View.K000RowView), parentRelation)
                ElseIf TypeOf parentRow Is K000View.K000Table.K000Row Then
                    Return New TAXSTANDORTBERView(CType(parentRow, K000View.K000Table.K000Row), parentRelation)
                ElseIf TypeOf parentRow Is TAXSTANDORTBERRowView Then
                    Return New TAXSTANDORTBERView(CType(parentRow, TAXSTANDORTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is TAXSTANDORTBERTable.TAXSTANDORTBERRow Then
                    Return New TAXSTANDORTBERView(CType(parentRow, TAXSTANDORTBERTable.TAXSTANDORTBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the column the base exposes as PrimaryKeyColumn,
            ''' so every row passed through here starts with its key equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Creates a typed row bound to this table and runs it through InitRow, so rows
                ' made here already carry their key.
                Return InitRow(New TAXSTANDORTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Matches the class that NewRow instantiates.
                    Return GetType(TAXSTANDORTBERTable.TAXSTANDORTBERRow)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.IdxTab
                End Get
            End Property

#End Region

#Region "TAXSTANDORTBERRow"

            ''' <summary>
            ''' Each property casts _container to TAXSTANDORTBERTable to reach the column field,
            ''' then delegates to the base Get or Set; a row held by any other container type fails
            ''' that cast.
            ''' </summary>
            Public Class TAXSTANDORTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As TAXSTANDORTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only non-string column, so its value passes through the Integer-typed
                ''' property and column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, TAXSTANDORTBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TAXSTANDORTBER.VALUE
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).VALUEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' TAXSTANDORTBER.VALUEFIC
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' TAXSTANDORTBER.VALUEQMODE
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' TAXSTANDORTBER.VALUEINFOCONDPARAM
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' TAXSTANDORTBER.VALUEDB
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, TAXSTANDORTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, TAXSTANDORTBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
#End Region

#Region "Columns"

#Region "Primary Key"
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; REFPKEY and IDX sit in this region but carry
            ''' no flag.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}


            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")


            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
#End Region ' Primary Key

#Region "Values"
            ''' <summary>
            ''' These five value columns are the ones the view re-exposes under prefixed names in
            ''' CreateColumns; the key columns get no view wrapper.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")


            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")


            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")


            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")


            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
#End Region ' Values

#End Region

        End Class
#End Region

#Region "Columns"
        ''' <summary>
        ''' These wrapper fields are assigned only in CreateColumns and stay Nothing until it runs,
        ''' and the view properties and row view properties below return or use them as they are.
        ''' </summary>
        Protected _TAXSTANDORTBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _TAXSTANDORTBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _TAXSTANDORTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _TAXSTANDORTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _TAXSTANDORTBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The row view reaches the wrapper through this property, so a Nothing here surfaces there
        ''' as a failure.
        ''' </summary>
        Public ReadOnly Property TAXSTANDORTBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _TAXSTANDORTBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property TAXSTANDORTBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _TAXSTANDORTBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TAXSTANDORTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _TAXSTANDORTBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property TAXSTANDORTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _TAXSTANDORTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TAXSTANDORTBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _TAXSTANDORTBER_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "Init View"

        ''' <summary>
        ''' The table is fetched from _tables under the name "TAXSTANDORTBER", which matches the
        ''' name the table constructors pass to their base. For each of the five value columns, a
        ''' wrapper named "TAXSTANDORTBER_" plus the column name is bound to the table column and
        ''' added to the view's Columns, so "VALUE" becomes "TAXSTANDORTBER_VALUE".
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' If the lookup yields Nothing, CType keeps it as Nothing and the first tableImpl
            ' access below throws; an entry of another type makes the cast itself fail.
            Dim tableImpl As TAXSTANDORTBERTable = CType(Me._tables("TAXSTANDORTBER"), TAXSTANDORTBERTable)
            _TAXSTANDORTBER_VALUEColumn = New ModelColumn(Of String, String)("TAXSTANDORTBER_VALUE", tableImpl.VALUEColumn)
            Me.Columns.Add(_TAXSTANDORTBER_VALUEColumn)
            _TAXSTANDORTBER_VALUEFICColumn = New ModelColumn(Of String, String)("TAXSTANDORTBER_VALUEFIC", tableImpl.VALUEFICColumn)
            Me.Columns.Add(_TAXSTANDORTBER_VALUEFICColumn)
            _TAXSTANDORTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TAXSTANDORTBER_VALUEQMODE", tableImpl.VALUEQMODEColumn)
            Me.Columns.Add(_TAXSTANDORTBER_VALUEQMODEColumn)
            _TAXSTANDORTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TAXSTANDORTBER_VALUEINFOCONDPARAM", tableImpl.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_TAXSTANDORTBER_VALUEINFOCONDPARAMColumn)
            _TAXSTANDORTBER_VALUEDBColumn = New ModelColumn(Of String, String)("TAXSTANDORTBER_VALUEDB", tableImpl.VALUEDBColumn)
            Me.Columns.Add(_TAXSTANDORTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view; the inner row must be a
        ''' TAXSTANDORTBERRow, otherwise the cast throws.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New TAXSTANDORTBERRowView(Me, CType(innerRow, TAXSTANDORTBERTable.TAXSTANDORTBERRow))
        End Function

        ''' <summary>
        ''' Matches the row view class that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TAXSTANDORTBERRowView)
            End Get
        End Property

#End Region

        Partial Public Class TAXSTANDORTBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that System.ComponentModel consumers such as grids show,
            ''' here TAXSTANDORTBER_DESC instead of the property name; each property reads and
            ''' writes through the view's wrapper column, not the table column.
            ''' </summary>
            <System.ComponentModel.DisplayName("TAXSTANDORTBER_DESC")> _
            Public Property TAXSTANDORTBER_VALUE() As String
                Get
                    ' The container must be a TAXSTANDORTBERView whose CreateColumns has run,
                    ' since the wrapper column comes from there.
                    Return [Get](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property TAXSTANDORTBER_VALUEFIC() As String
                Get
                    Return [Get](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property TAXSTANDORTBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property TAXSTANDORTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This property is labelled "TAXSTANDORTBER" even though it holds the VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("TAXSTANDORTBER")> _
            Public Property TAXSTANDORTBER_VALUEDB() As String
                Get
                    Return [Get](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(MyBase._container, TAXSTANDORTBERView).TAXSTANDORTBER_VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class
End Namespace
