' Models a child table of rows that each hold a date (HOLIDAY) and a text (NAME), plus key,
' reference and index columns, together with a view that exposes only the date and the name. The
' nested table owns all six stored columns, gives each new row a primary key and builds typed
' rows. The view wraps those rows in row views whose two properties read and write through view
' columns linked to the table's columns. CreateView on the table picks the view constructor that
' fits the parent row's runtime type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants
Imports ObroFen.ComponentModel
Imports ObroFen.Common.SystemHelper

Namespace BaseTypes.P6.K185
    Partial Public Class K185ST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a top-level view over the whole table; CreateView uses it when there is no parent
        ''' row.
        ''' </summary>
        Public Sub New(ByVal mt As K185ST01Table)
            MyBase.New("K185_K185ST01", mt)
        End Sub

        ''' <summary>
        ''' All four parent constructors pass the same view name and differ only in the parent's
        ''' static type, so CreateView can hand each parent over already cast.
        ''' </summary>
        Public Sub New(ByVal parentRow As K185View.K185RowView, ByVal relation As ModelRelation)
            MyBase.New("K185_K185ST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185View.K185Table.K185Row, ByVal relation As ModelRelation)
            MyBase.New("K185_K185ST01", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A row of this same table, or its row view, can also act as parent through the given
        ''' relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As K185ST01RowView, ByVal relation As ModelRelation)
            MyBase.New("K185_K185ST01", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As K185ST01Table.K185ST01Row, ByVal relation As ModelRelation)
            MyBase.New("K185_K185ST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Runs through the base class to fill the view's column list; until then both column
        ''' fields are Nothing and the row view properties cannot resolve a column. Only HOLIDAY and
        ''' NAME get view columns, under names prefixed with "K185ST01_"; PKEY, REFPKEY, REFPKEYMAIN
        ''' and IDX stay reachable only on the table.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "K185ST01" matches the name the table passes to its base constructor; CType
            ' throws InvalidCastException if the entry is some other table type.
            Dim mt As K185ST01Table = CType(_tables("K185ST01"), K185ST01Table)
            ' Date is the Visual Basic keyword for System.DateTime, so this view column and the
            ' table's DateTime column carry the same type.
            _K185ST01_HOLIDAYColumn = New ModelColumn(Of Date, Date)("K185ST01_HOLIDAY", mt.HOLIDAYColumn)
            Columns.Add(_K185ST01_HOLIDAYColumn)
            _K185ST01_NAMEColumn = New ModelColumn(Of String, String)("K185ST01_NAME", mt.NAMEColumn)
            Columns.Add(_K185ST01_NAMEColumn)
        End Sub

        Protected _K185ST01_HOLIDAYColumn As ModelColumn(Of Date, Date)
        Public ReadOnly Property K185ST01_HOLIDAYColumn() As ModelColumn(Of Date, Date)
            Get
                Return _K185ST01_HOLIDAYColumn
            End Get
        End Property

        Protected _K185ST01_NAMEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property K185ST01_NAMEColumn() As ModelColumn(Of String, String)
            Get
                Return _K185ST01_NAMEColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps each table row in a row view; the cast fails for any row not created by
        ''' K185ST01Table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New K185ST01RowView(Me, CType(innerRow, K185ST01Table.K185ST01Row))
        End Function

        ''' <summary>
        ''' Must name the same type NewRow returns, or code that relies on RowType will disagree
        ''' with the rows actually built.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(K185ST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the six stored columns and builds K185ST01Row instances, each keyed by its own row
        ''' identifier.
        ''' </summary>
        Public Class K185ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Visual Basic runs these field initializers right after the base constructor call, so
            ''' AddColumns in either constructor sees non-Nothing column objects.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("REFPKEYMAIN", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly HOLIDAYColumn As ModelColumn(Of [System].DateTime) = New ModelColumn(Of [System].DateTime)("HOLIDAY", Nothing)
            Public ReadOnly NAMEColumn As ModelColumn(Of [String]) = New ModelColumn(Of [String])("NAME", Nothing)

            ''' <summary>
            ''' Creates a table with no parent; Clone uses it to obtain a fresh instance.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K185ST01")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table as a child of a K185 table.
            ''' </summary>
            Public Sub New(ByVal parentTable As K185View.K185Table)
                MyBase.New("K185ST01", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a new parentless instance to InitClone, which fills it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K185ST01Table())
            End Function

            ''' <summary>
            ''' Registers all six columns in declaration order; every constructor calls it once,
            ''' before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(HOLIDAYColumn)
                Columns.Add(NAMEColumn)
            End Sub

            ''' <summary>
            ''' Tests the runtime type of parentRow in order; for example, a K185RowView parent
            ''' reaches the K185RowView constructor, and any type not listed falls through to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New K185ST01View(Me)
                ElseIf TypeOf (parentRow) Is K185View.K185RowView Then
                    Return New K185ST01View(CType(parentRow, K185View.K185RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is K185View.K185Table.K185Row Then
                    Return New K185ST01View(CType(parentRow, K185View.K185Table.K185Row), parentRelation)
                ElseIf TypeOf (parentRow) Is K185ST01RowView Then
                    Return New K185ST01View(CType(parentRow, K185ST01RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is K185ST01Table.K185ST01Row Then
                    Return New K185ST01View(CType(parentRow, K185ST01Table.K185ST01Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's own RowIdentifier into the primary key column, so each row from
            ''' NewRow starts with a key and the caller need not supply one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New K185ST01Table.K185ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(K185ST01Table.K185ST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.ttkMasterdata
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to K185ST01Table and goes through that table's column
            ''' field, so the row works only inside a K185ST01Table.
            ''' </summary>
            Public Class K185ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As K185ST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As [String]
                    Get
                        Return [Get](Of [String])(DirectCast(_container, K185ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        [Set](Of [String])(DirectCast(_container, K185ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As [String]
                    Get
                        Return [Get](Of [String])(DirectCast(_container, K185ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As [String])
                        [Set](Of [String])(DirectCast(_container, K185ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As [String]
                    Get
                        Return [Get](Of [String])(DirectCast(_container, K185ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As [String])
                        [Set](Of [String])(DirectCast(_container, K185ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, K185ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, K185ST01Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' A DateTime column; the view exposes it as Date under the name K185ST01_HOLIDAY.
                ''' </summary>
                Public Property HOLIDAY() As [System].DateTime
                    Get
                        Return [Get](Of [System].DateTime)(DirectCast(_container, K185ST01Table).HOLIDAYColumn)
                    End Get
                    Set(ByVal value As [System].DateTime)
                        [Set](Of [System].DateTime)(DirectCast(_container, K185ST01Table).HOLIDAYColumn, value)
                    End Set
                End Property
                Public Property NAME() As [String]
                    Get
                        Return [Get](Of [String])(DirectCast(_container, K185ST01Table).NAMEColumn)
                    End Get
                    Set(ByVal value As [String])
                        [Set](Of [String])(DirectCast(_container, K185ST01Table).NAMEColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class K185ST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName gives the unprefixed column name to components that read it, while
            ''' the getter and setter go through the view's column, which maps onto HOLIDAY in the
            ''' table.
            ''' </summary>
            <System.ComponentModel.DisplayName("HOLIDAY")>
            Public Property K185ST01_HOLIDAY() As Date
                Get
                    Return [Get](Of Date)(DirectCast(_container, K185ST01View).K185ST01_HOLIDAYColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(_container, K185ST01View).K185ST01_HOLIDAYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same pattern as K185ST01_HOLIDAY, mapped onto the table's NAME column.
            ''' </summary>
            <System.ComponentModel.DisplayName("NAME")>
            Public Property K185ST01_NAME() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, K185ST01View).K185ST01_NAMEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, K185ST01View).K185ST01_NAMEColumn, value)
                End Set
            End Property

        End Class


    End Class

End Namespace
