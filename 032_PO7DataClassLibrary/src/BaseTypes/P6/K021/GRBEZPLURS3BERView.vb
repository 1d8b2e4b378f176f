' A typed view over a child table exposes five string columns of that table, each built in
' CreateColumns by wrapping the matching column of the GRBEZPLURS3BERTable that it finds in
' _tables under the key "GRBEZPLURS3BER". The nested table declares eight columns: PKEY, REFPKEY,
' an Int32 IDX and the five value columns. Its CreateView picks a view constructor from the
' runtime type of the parent row. Its NewRow passes each new row through InitRow, which stores the
' row's RowIdentifier in the primary key column. Both row classes read and write cells through the
' base [Get]/[Set] helpers, casting _container to reach their column objects, so view rows depend
' on CreateColumns having filled the view's column fields.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.K021
    Partial Public Class GRBEZPLURS3BERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These view column fields stay Nothing until CreateColumns assigns them, and the public
        ''' Column properties below return them as they are, so a row view property used before that
        ''' point gets a Nothing column.
        ''' </summary>
        Protected _GRBEZPLURS3BER_VALUEColumn As ModelColumn(Of String, String)
        Protected _GRBEZPLURS3BER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GRBEZPLURS3BER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GRBEZPLURS3BER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Every constructor passes the same view name "K021_GRBEZPLURS3BER" to the base, and they
        ''' differ only in what the view is rooted on. This one binds the view directly to a table
        ''' instance with no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As GRBEZPLURS3BERTable)
            MyBase.New("K021_GRBEZPLURS3BER", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view under a parent K021 row view through the given relation. CreateView
        ''' picks this overload when the parent row is a K021View.K021RowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS3BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS3BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As GRBEZPLURS3BERRowView, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS3BER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A GRBEZPLURS3BER row can itself be the parent, so this overload and the one above let
        ''' the view hang under a row of its own kind, either as a plain table row or as a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As GRBEZPLURS3BERTable.GRBEZPLURS3BERRow, ByVal relation As ModelRelation)
            MyBase.New("K021_GRBEZPLURS3BER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the backing table from _tables under "GRBEZPLURS3BER", the same name the table
        ''' passes to its base constructor. If the entry is of another type, the CType throws. If it
        ''' is Nothing, the first idxTable member access below fails instead.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim idxTable As GRBEZPLURS3BERTable

            idxTable = CType(_tables.Value("GRBEZPLURS3BER"), GRBEZPLURS3BERTable)

            ' Each view column takes a name prefixed with GRBEZPLURS3BER_ and wraps one table
            ' column, with the two trailing arguments left as Nothing. PKEY, REFPKEY and IDX get
            ' no view column, so the typed view properties cannot reach them.
            _GRBEZPLURS3BER_VALUEColumn = New ModelColumn(Of String, String)(
                    "GRBEZPLURS3BER_VALUE",
                    idxTable.VALUEColumn,
                    Nothing,
                    Nothing
                )
            ' Columns are added in the same order as the fields are declared. A new value column
            ' needs its field, its construction and its Add here, plus a matching table column.
            Columns.Add(_GRBEZPLURS3BER_VALUEColumn)

            _GRBEZPLURS3BER_VALUEFICColumn = New ModelColumn(Of String, String)(
                    "GRBEZPLURS3BER_VALUEFIC",
                    idxTable.VALUEFICColumn,
                    Nothing,
                    Nothing
                )
            Columns.Add(_GRBEZPLURS3BER_VALUEFICColumn)

            _GRBEZPLURS3BER_VALUEQMODEColumn = New ModelColumn(Of String, String)(
                    "GRBEZPLURS3BER_VALUEQMODE",
                    idxTable.VALUEQMODEColumn,
                    Nothing,
                    Nothing
                )
            Columns.Add(_GRBEZPLURS3BER_VALUEQMODEColumn)

            _GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)(
                    "GRBEZPLURS3BER_VALUEINFOCONDPARAM",
                    idxTable.VALUEINFOCONDPARAMColumn,
                    Nothing,
                    Nothing
                )
            Columns.Add(_GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn)

            _GRBEZPLURS3BER_VALUEDBColumn = New ModelColumn(Of String, String)(
                    "GRBEZPLURS3BER_VALUEDB",
                    idxTable.VALUEDBColumn,
                    Nothing,
                    Nothing
                )
            Columns.Add(_GRBEZPLURS3BER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These getters are what the row view properties call on every read and write to find
        ''' their column.
        ''' </summary>
        Public ReadOnly Property GRBEZPLURS3BER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS3BER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS3BER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS3BER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS3BER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS3BER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZPLURS3BER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZPLURS3BER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a base row in the typed row view. The CType fails if the inner row was not created
        ''' by GRBEZPLURS3BERTable.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New GRBEZPLURS3BERRowView(Me, CType(innerRow, GRBEZPLURS3BERTable.GRBEZPLURS3BERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRBEZPLURS3BERRowView)
            End Get
        End Property

#Region " typed DataRow "
        Partial Public Class GRBEZPLURS3BERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName values differ from the property names: this one reads
            ''' GRBEZPLURS3BER_DESC and the VALUEDB property reads GRBEZPLURS3BER. Anything that
            ''' labels columns through ComponentModel shows these strings and not the property
            ''' names.
            ''' </summary>
            <DisplayName("GRBEZPLURS3BER_DESC")>
            Public Property GRBEZPLURS3BER_VALUE As String
                Get
                    ' _container is cast to the view on each access, so the row must belong to a
                    ' GRBEZPLURS3BERView. The lookup goes through the view column, which
                    ' CreateColumns mapped onto the table's VALUE column.
                    Return [Get](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property GRBEZPLURS3BER_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEFICColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property GRBEZPLURS3BER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEQMODEColumn, Value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property GRBEZPLURS3BER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' This property is backed by the table's VALUEDB column even though its display name
            ''' is GRBEZPLURS3BER.
            ''' </summary>
            <DisplayName("GRBEZPLURS3BER")>
            Public Property GRBEZPLURS3BER_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, GRBEZPLURS3BERView).GRBEZPLURS3BER_VALUEDBColumn, Value)
                End Set
            End Property
        End Class

#End Region

#Region " typed DataTable "
        ''' <summary>
        ''' The table owns the real column objects. Its ReadOnly fields can be set only inside its
        ''' constructors, which is why each constructor builds every column itself.
        ''' </summary>
        Public Class GRBEZPLURS3BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("GRBEZPLURS3BER")

                ' PKEY is the only column flagged IsPKey. The string columns receive Nothing as
                ' their second argument, while IDX below receives 0.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns adds the fields themselves, so every field must be assigned before it
                ' runs, or Nothing would be added. InitClass then runs after the columns are in
                ' place.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The column set-up duplicates the parameterless constructor. A column added or
            ''' changed in one must be changed in the other and in AddColumns too, or tables built
            ''' through different constructors will disagree.
            ''' </summary>
            Public Sub New(ByVal parentTable As K021View.K021Table)
                MyBase.New("GRBEZPLURS3BER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built with the protected parameterless constructor, so it is not given
            ''' a parent table, and it is then handed to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBEZPLURS3BERTable())
            End Function

            ''' <summary>
            ''' The order of these Adds sets the table's column order: PKEY, REFPKEY, IDX, then the
            ''' five value columns.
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
            ''' Picks a view constructor by testing the parent row's runtime type in turn. With no
            ''' parent, the view binds to this table alone. For example, a K021View.K021RowView
            ''' parent produces a view built through the parent-row-view overload, using
            ''' parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(
                        ByVal parentRelation As ModelRelation,
                        ByVal parentRow As ModelRowBase
                    ) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New GRBEZPLURS3BERView(Me)
                ElseIf TypeOf parentRow Is K021View.K021RowView Then
                    Return New GRBEZPLURS3BERView(CType(parentRow, K021View.K021RowView), parentRelation)
                ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
                    Return New GRBEZPLURS3BERView(CType(parentRow, K021View.K021Table.K021Row), parentRelation)
                ElseIf TypeOf parentRow Is GRBEZPLURS3BERRowView Then
                    Return New GRBEZPLURS3BERView(CType(parentRow, GRBEZPLURS3BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is GRBEZPLURS3BERTable.GRBEZPLURS3BERRow Then
                    Return New GRBEZPLURS3BERView(CType(parentRow, GRBEZPLURS3BERTable.GRBEZPLURS3BERRow), parentRelation)
                End If

                ' Parent rows of any type not tested above fall back to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so every row made by
            ''' NewRow starts with a key value already set.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Creates the typed row and routes it through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GRBEZPLURS3BERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBEZPLURS3BERRow)
                End Get
            End Property

            ''' <summary>
            ''' The table reports its kind as Property_type.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Property_type
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to GRBEZPLURS3BERTable, so a row works only while it
            ''' is attached to a table of this type.
            ''' </summary>
            Public Class GRBEZPLURS3BERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GRBEZPLURS3BERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' InitRow sets this cell when the row is created, so writing PKEY afterwards
                ''' replaces the identifier-based value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Int32 cell in the row. Its column was built with 0 where the
                ''' string columns were built with Nothing.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, GRBEZPLURS3BERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Int32)
                        [Set](Of Int32)(DirectCast(_container, GRBEZPLURS3BERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        [Set](Of String)(DirectCast(_container, GRBEZPLURS3BERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class
#End Region
    End Class
End Namespace
