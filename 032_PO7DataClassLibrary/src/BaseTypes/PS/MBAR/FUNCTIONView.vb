' Defines a typed data layer for a table named "FUNCTION" with eighteen columns, and a view over
' it named "MBARST01ST01ST01_FUNCTION" that exposes fifteen of them. The nested FUNCTIONTable
' creates its columns in its constructors, registers them through AddColumns, and builds
' FUNCTIONRow objects whose primary key is seeded from the row identifier. Its CreateView chooses
' a FUNCTIONView constructor by the runtime type of the parent row: no parent, an MBARST01ST01ST01
' row or row view, or another FUNCTION row or row view. FUNCTIONView maps each of its prefixed
' columns onto a table column in CreateColumns, and FUNCTIONRowView reads and writes values only
' through those mapped view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.MBAR
Partial Public Class FUNCTIONView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns stay Nothing until CreateColumns runs, so the public Column properties
    ''' below return Nothing if they are read before the base class has called it. Each one is a
    ''' projection of the table column with the same suffix; for example, _FUNCTION_VALUE6Column
    ''' wraps VALUE6Column.
    ''' </summary>
    Protected _FUNCTION_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE1Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE2Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE3Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE4Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE5Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE6Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE7Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE8Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE9Column As ModelColumn(Of String, String)
    Protected _FUNCTION_VALUE10Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view directly over a FUNCTION table with no parent row. Every constructor passes
    ''' the same view name, so all FUNCTIONView instances register under one name whichever parent
    ''' they hang from.
    ''' </summary>
    Public Sub New(mt As FUNCTIONTable)
        MyBase.New("MBARST01ST01ST01_FUNCTION", mt)
    End Sub

    ''' <summary>
    ''' Builds a view of the FUNCTION rows that belong to a parent MBARST01ST01ST01 row view through
    ''' the given relation. CreateView uses this overload when the parent row has that type.
    ''' </summary>
    Public Sub New(parentRow As MBARST01ST01ST01View.MBARST01ST01ST01RowView, relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTION", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but for a raw MBARST01ST01ST01 table row as the parent.
    ''' </summary>
    Public Sub New(parentRow As MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row, relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTION", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a view nested under another FUNCTION row view, so FUNCTION rows can act as parents of
    ''' FUNCTION rows through the given relation.
    ''' </summary>
    Public Sub New(parentRow As FUNCTIONRowView, relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTION", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Raw-row form of the self-nesting overload, used when the parent is a
    ''' FUNCTIONTable.FUNCTIONRow rather than its row view.
    ''' </summary>
    Public Sub New(parentRow As FUNCTIONTable.FUNCTIONRow, relation As ModelRelation)
        MyBase.New("MBARST01ST01ST01_FUNCTION", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates the fifteen view columns and adds them to the view's Columns in a fixed order, which
    ''' is the order in which the view exposes them. PKEY, REFPKEY and IDX are not projected, so row
    ''' views of this view cannot reach them.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looks up the source table by the key "FUNCTION", the name both table constructors pass
        ' to the base. If the key changes in one place and not the other, the lookup fails. CType
        ' throws if the entry is not a FUNCTIONTable.
        Dim tbFUNCTION As FUNCTIONTable = CType(_tables.Value("FUNCTION"), FUNCTIONTable)
        ' Each view column gets a prefixed name, here "FUNCTION_VALUE", and the table column it
        ' reads from; both remaining constructor arguments are left as Nothing.
        _FUNCTION_VALUEColumn = New ModelColumn(Of String, String)("FUNCTION_VALUE", tbFUNCTION.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEColumn)
        _FUNCTION_VALUEFICColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEFIC", tbFUNCTION.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEFICColumn)
        _FUNCTION_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEQMODE", tbFUNCTION.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEQMODEColumn)
        _FUNCTION_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEINFOCONDPARAM", tbFUNCTION.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEINFOCONDPARAMColumn)
        _FUNCTION_VALUEDBColumn = New ModelColumn(Of String, String)("FUNCTION_VALUEDB", tbFUNCTION.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUEDBColumn)
        ' VALUE1 through VALUE10 follow the same pattern. A new table column only appears in the
        ' view if a matching field, mapping line and property are added here too.
        _FUNCTION_VALUE1Column = New ModelColumn(Of String, String)("FUNCTION_VALUE1", tbFUNCTION.VALUE1Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE1Column)
        _FUNCTION_VALUE2Column = New ModelColumn(Of String, String)("FUNCTION_VALUE2", tbFUNCTION.VALUE2Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE2Column)
        _FUNCTION_VALUE3Column = New ModelColumn(Of String, String)("FUNCTION_VALUE3", tbFUNCTION.VALUE3Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE3Column)
        _FUNCTION_VALUE4Column = New ModelColumn(Of String, String)("FUNCTION_VALUE4", tbFUNCTION.VALUE4Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE4Column)
        _FUNCTION_VALUE5Column = New ModelColumn(Of String, String)("FUNCTION_VALUE5", tbFUNCTION.VALUE5Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE5Column)
        _FUNCTION_VALUE6Column = New ModelColumn(Of String, String)("FUNCTION_VALUE6", tbFUNCTION.VALUE6Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE6Column)
        _FUNCTION_VALUE7Column = New ModelColumn(Of String, String)("FUNCTION_VALUE7", tbFUNCTION.VALUE7Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE7Column)
        _FUNCTION_VALUE8Column = New ModelColumn(Of String, String)("FUNCTION_VALUE8", tbFUNCTION.VALUE8Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE8Column)
        _FUNCTION_VALUE9Column = New ModelColumn(Of String, String)("FUNCTION_VALUE9", tbFUNCTION.VALUE9Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE9Column)
        ' Last column added, so FUNCTION_VALUE10 sits at the end of the view's column order.
        _FUNCTION_VALUE10Column = New ModelColumn(Of String, String)("FUNCTION_VALUE10", tbFUNCTION.VALUE10Column, Nothing, Nothing)
        Columns.Add(_FUNCTION_VALUE10Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors hand out the column objects built in CreateColumns. FUNCTIONRowView uses
    ''' them as keys for its Get and Set calls.
    ''' </summary>
    Public ReadOnly Property FUNCTION_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' The numbered accessors differ only in which stored column they return.
    ''' </summary>
    Public ReadOnly Property FUNCTION_VALUE1Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE2Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE3Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE4Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE5Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE6Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE7Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE8Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE9Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE9Column
        End Get
    End Property

    Public ReadOnly Property FUNCTION_VALUE10Column As ModelColumn(Of String, String)
        Get
            Return _FUNCTION_VALUE10Column
        End Get
    End Property

    ''' <summary>
    ''' The base calls this to wrap each table row in a typed row view. DirectCast throws
    ''' InvalidCastException if the inner row is not a FUNCTIONRow, so this view works only over
    ''' FUNCTIONTable rows.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New FUNCTIONRowView(Me, DirectCast(innerRow, FUNCTIONTable.FUNCTIONRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so type-driven consumers of the view and the rows
    ''' it actually produces agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FUNCTIONRowView)
        End Get
    End Property

    ''' <summary>
    ''' Typed table holding the FUNCTION rows. It has a string primary key PKEY, a REFPKEY string,
    ''' an integer IDX and fifteen string value columns. The two constructors must create the same
    ''' columns, because AddColumns registers whatever the fields hold.
    ''' </summary>
    Public Class FUNCTIONTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' ReadOnly fields can only be assigned in a constructor, which is why both constructors
        ''' repeat the full set of column creations.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only non-string column; FUNCTIONRow exposes it as Integer.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        Public ReadOnly VALUE2Column As ModelColumn(Of String)
        Public ReadOnly VALUE3Column As ModelColumn(Of String)
        Public ReadOnly VALUE4Column As ModelColumn(Of String)
        Public ReadOnly VALUE5Column As ModelColumn(Of String)
        Public ReadOnly VALUE6Column As ModelColumn(Of String)
        Public ReadOnly VALUE7Column As ModelColumn(Of String)
        Public ReadOnly VALUE8Column As ModelColumn(Of String)
        Public ReadOnly VALUE9Column As ModelColumn(Of String)
        Public ReadOnly VALUE10Column As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless constructor kept Protected; inside this file it is used only by Clone,
        ''' which builds the copy without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FUNCTION")
            ' PKEY is the only column flagged IsPKey, and InitRow fills the table's primary key
            ' column for each new row.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
            VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
            VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
            VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
            VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
            ' AddColumns has to run after every field is assigned, or it would add Nothing
            ' entries. InitClass is called last, after all columns are in place.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Public constructor used when the table is attached under an MBARST01ST01ST01 table.
        ''' Apart from the parent passed to the base, its body repeats the protected constructor
        ''' line for line.
        ''' </summary>
        Public Sub New(parentTable As MBARST01ST01ST01View.MBARST01ST01ST01Table)
            MyBase.New("FUNCTION", parentTable)
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
            VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
            VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
            VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
            VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
            VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
            VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
            VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
            VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is created with the protected constructor, so it starts with the same eighteen
        ''' columns but no parent table argument. InitClone then finishes it and its result is
        ''' returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FUNCTIONTable())
        End Function

        ''' <summary>
        ''' Registers all eighteen columns in declaration order, which fixes their positions in
        ''' Columns. Three of them are tagged under the extended-property key "ColFunction" right
        ''' after being added.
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
            Columns.Add(VALUE1Column)
            Columns.Add(VALUE2Column)
            Columns.Add(VALUE3Column)
            Columns.Add(VALUE4Column)
            Columns.Add(VALUE5Column)
            Columns.Add(VALUE6Column)
            ' VALUE6 is tagged "EAENABLED" under "ColFunction". Only the tag's presence on this
            ' column is set here.
            VALUE6Column.ExtendedProperties("ColFunction") = "EAENABLED"
            Columns.Add(VALUE7Column)
            Columns.Add(VALUE8Column)
            Columns.Add(VALUE9Column)
            ' VALUE9 is tagged "icon" under the same key.
            VALUE9Column.ExtendedProperties("ColFunction") = "icon"
            Columns.Add(VALUE10Column)
            ' VALUE10 is tagged "shortcut", the last of the three tagged columns.
            VALUE10Column.ExtendedProperties("ColFunction") = "shortcut"
        End Sub

        ''' <summary>
        ''' Picks the FUNCTIONView constructor that matches the runtime type of parentRow. The
        ''' checks run top to bottom and the first match wins. A parent of any other type falls
        ''' through to the base implementation, so it does not get a FUNCTIONView from this method.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation,
                                                      parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Dim res As ObroFen.Data.ModelView

            ' A Nothing parent means a top-level view over this table; parentRelation is ignored
            ' in that branch.
            If parentRow Is Nothing Then
                res = New FUNCTIONView(Me)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01RowView Then
                ' Parent is an MBARST01ST01ST01 row view; it is cast and passed with the relation.
                res = New FUNCTIONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row Then
                ' Parent is a raw MBARST01ST01ST01 table row.
                res = New FUNCTIONView(DirectCast(parentRow, MBARST01ST01ST01View.MBARST01ST01ST01Table.MBARST01ST01ST01Row), parentRelation)
            ElseIf TypeOf parentRow Is FUNCTIONRowView Then
                ' Parent is a FUNCTION row view, giving a FUNCTION view nested under another
                ' FUNCTION row.
                res = New FUNCTIONView(DirectCast(parentRow, FUNCTIONRowView), parentRelation)
            ElseIf TypeOf parentRow Is FUNCTIONTable.FUNCTIONRow Then
                ' Parent is a raw FUNCTION row.
                res = New FUNCTIONView(DirectCast(parentRow, FUNCTIONTable.FUNCTIONRow), parentRelation)
            Else
                ' Unrecognized parent type, so construction is left to the base class.
                res = MyBase.CreateView(parentRelation, parentRow)
            End If

            Return res
        End Function

        ''' <summary>
        ''' Seeds each new row's primary key with the row's own RowIdentifier, so a row has a key
        ''' value before any caller sets PKEY. Callers that assign PKEY later overwrite this
        ''' default.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Writes through the indexer with the table's primary key column, which is PKEY
            ' because that is the only column flagged IsPKey.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every row created through this method goes through InitRow, so it always carries the
        ''' seeded key; it is returned typed as ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FUNCTIONRow(Me))
        End Function

        ''' <summary>
        ''' Matches the FUNCTIONRow type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FUNCTIONRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as enuFuncPS in PatConstants.enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.enuFuncPS
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write cells through the owning table's column
        ''' fields.
        ''' </summary>
        Public Class FUNCTIONRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FUNCTIONTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor casts _container to FUNCTIONTable, so a FUNCTIONRow must belong to a
            ''' FUNCTIONTable, or any read or write throws InvalidCastException.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX goes through the generic Get and Set with Integer, the type the column was
            ''' declared with.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, FUNCTIONTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, FUNCTIONTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The setter parameter "value" and the property VALUE share a name, but inside the
            ''' setter "value" is the incoming argument that is stored in VALUEColumn.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE1Column, value)
                End Set
            End Property

            Public Property VALUE2() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE2Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE2Column, value)
                End Set
            End Property

            Public Property VALUE3() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE3Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE3Column, value)
                End Set
            End Property

            Public Property VALUE4() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE4Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE4Column, value)
                End Set
            End Property

            Public Property VALUE5() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE5Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE5Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE6 reads the column tagged "EAENABLED"; the tag lives on the column, and the
            ''' accessor does nothing special with it.
            ''' </summary>
            Public Property VALUE6() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE6Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE6Column, value)
                End Set
            End Property

            Public Property VALUE7() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE7Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE7Column, value)
                End Set
            End Property

            Public Property VALUE8() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE8Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE8Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE9 is the column tagged "icon".
            ''' </summary>
            Public Property VALUE9() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE9Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE9Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE10 is the column tagged "shortcut".
            ''' </summary>
            Public Property VALUE10() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, FUNCTIONTable).VALUE10Column)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, FUNCTIONTable).VALUE10Column, value)
                End Set
            End Property
        End Class

    End Class

    Partial Public Class FUNCTIONRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The DisplayName shown for this property is "FUNCTION_DESC", not its own name. Each
        ''' accessor casts _container to FUNCTIONView and uses that view's mapped column, so the row
        ''' view must come from a FUNCTIONView.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTION_DESC")>
        Public Property [FUNCTION_VALUE]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property [FUNCTION_VALUEFIC]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property [FUNCTION_VALUEQMODE]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property FUNCTION_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Here the DisplayName is "FUNCTION", so the VALUEDB data is labelled "FUNCTION" wherever
        ''' DisplayName is used for labels.
        ''' </summary>
        <System.ComponentModel.DisplayName("FUNCTION")>
        Public Property FUNCTION_VALUEDB() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' From here on, each DisplayName is the table column name without the "FUNCTION_" prefix.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property [FUNCTION_VALUE1]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE1Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE1Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE2")>
        Public Property [FUNCTION_VALUE2]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE2Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE2Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE3")>
        Public Property [FUNCTION_VALUE3]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE3Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE3Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE4")>
        Public Property [FUNCTION_VALUE4]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE4Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE4Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE5")>
        Public Property [FUNCTION_VALUE5]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE5Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE5Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTION_VALUE6 reads VALUE6 through the view's mapped column, not through the table
        ''' column directly.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE6")>
        Public Property [FUNCTION_VALUE6]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE6Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE6Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE7")>
        Public Property [FUNCTION_VALUE7]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE7Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE7Column, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUE8")>
        Public Property [FUNCTION_VALUE8]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE8Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE8Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTION_VALUE9 reads VALUE9 through the view mapping.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE9")>
        Public Property [FUNCTION_VALUE9]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE9Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE9Column, value)
            End Set
        End Property

        ''' <summary>
        ''' FUNCTION_VALUE10 is the last projected column and reads VALUE10 through the view
        ''' mapping.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE10")>
        Public Property [FUNCTION_VALUE10]() As String
            Get
                Return [Get](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE10Column)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, FUNCTIONView).FUNCTION_VALUE10Column, value)
            End Set
        End Property
    End Class

End Class
End Namespace
