' Defines a typed view over the MBARST01 table, a nested table class holding that table's ten
' columns and its child table, and typed row and row-view classes for reading and writing values.
' The view republishes four of the table's columns under names prefixed "MBARST01_", and its row
' view reads and writes through those view columns. The table constructor that takes a parent
' table builds the child table MBARST01ST01 and relates this table's PKEY to the child's REFPKEY.
' Table rows use that key to find, list and create their child rows. CreateView picks the matching
' view constructor from the runtime type of the parent row it is given.
Imports System.ComponentModel
Imports ObroFen


Namespace BaseTypes.PS.MBAR
Partial Public Class MBARST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level column wrappers, assigned in CreateColumns and Nothing until it has run; each
    ''' wraps the same-named column of MBARST01Table.
    ''' </summary>
    Protected _MBARST01_TABCAPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _MBARST01_CNTXSTATEColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
    Protected _MBARST01_STATEEXPRColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _MBARST01_EXTFILTERENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)

    ''' <summary>
    ''' Builds a view straight over a table with no parent row; every constructor passes the same
    ''' view name "MBAR_MBARST01".
    ''' </summary>
    Public Sub New(mt As MBARST01View.MBARST01Table)
        MyBase.New("MBAR_MBARST01", mt)
    End Sub

    ''' <summary>
    ''' One constructor per supported parent-row type, matching the branches in
    ''' MBARST01Table.CreateView; each passes the parent row and the relation that links it to this
    ''' table.
    ''' </summary>
    Public Sub New(parentRow As MBARView.MBARRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As MBARView.MBARTable.MBARRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As MBARST01View.MBARST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As MBARST01View.MBARST01Table.MBARST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("MBAR_MBARST01", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The table is looked up under "MBARST01", the name MBARST01Table passes to its base
        ' constructor; DirectCast throws InvalidCastException if that entry is some other table
        ' type.
        Dim table As MBARST01View.MBARST01Table = DirectCast(_tables.Value("MBARST01"), MBARST01View.MBARST01Table)
        ' The last argument matches the table column's default: Nothing for the String columns and
        ' 0 for the Int32 columns.
        _MBARST01_TABCAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("MBARST01_TABCAPTION", table.TABCAPTIONColumn, Nothing, Nothing)
        Columns.Add(_MBARST01_TABCAPTIONColumn)
        _MBARST01_CNTXSTATEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("MBARST01_CNTXSTATE", table.CNTXSTATEColumn, Nothing, 0)
        Columns.Add(_MBARST01_CNTXSTATEColumn)
        _MBARST01_STATEEXPRColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)("MBARST01_STATEEXPR", table.STATEEXPRColumn, Nothing, Nothing)
        Columns.Add(_MBARST01_STATEEXPRColumn)
        _MBARST01_EXTFILTERENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)("MBARST01_EXTFILTERENABLED", table.EXTFILTERENABLEDColumn, Nothing, 0)
        Columns.Add(_MBARST01_EXTFILTERENABLEDColumn)
    End Sub

    ''' <summary>
    ''' These getters return the fields set in CreateColumns, so they return Nothing before that
    ''' method has run.
    ''' </summary>
    Public ReadOnly Property MBARST01_TABCAPTIONColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _MBARST01_TABCAPTIONColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01_CNTXSTATEColumn() As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
        Get
            Return _MBARST01_CNTXSTATEColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01_STATEEXPRColumn() As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _MBARST01_STATEEXPRColumn
        End Get
    End Property

    Public ReadOnly Property MBARST01_EXTFILTERENABLEDColumn() As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
        Get
            Return _MBARST01_EXTFILTERENABLEDColumn
        End Get
    End Property

    ''' <summary>
    ''' The wrapped row must be an MBARST01Row, or DirectCast throws InvalidCastException; the
    ''' result is the row view whose properties read through this view's columns.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New MBARST01View.MBARST01RowView(Me, DirectCast(innerRow, MBARST01View.MBARST01Table.MBARST01Row))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates, so code that inspects RowType matches the objects
    ''' the view actually returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(MBARST01View.MBARST01RowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the column definitions shared by every row; the row classes reach these columns by
    ''' casting their _container to this type.
    ''' </summary>
    Public Class MBARST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Ten columns: String columns default to Nothing and the Int32 columns IDX, CNTXSTATE and
        ''' EXTFILTERENABLED default to 0; PKEYColumn is the only one flagged as primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly TABCAPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly CNTXSTATEColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
        Public ReadOnly STATEEXPRColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
        Public ReadOnly EXTFILTERENABLEDColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)

        ''' <summary>
        ''' Used only by Clone; unlike the public constructor it creates no child table and no
        ''' relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MBARST01")


            ' The same column set is built in both constructors and registered in AddColumns, so
            ' adding or renaming a column means editing all three places.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
            TABCAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TABCAPTION", Nothing)
            CNTXSTATEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("CNTXSTATE", 0)
            STATEEXPRColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("STATEEXPR", Nothing)
            EXTFILTERENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("EXTFILTERENABLED", 0)


            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table under an MBARTable parent and, unlike the protected constructor,
        ''' also builds the child table and its relation.
        ''' </summary>
        Public Sub New(parentTable As MBARView.MBARTable)
            MyBase.New("MBARST01", parentTable)
            
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing)
            PKEYColumn.IsPKey = True
            USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATZUIDBER", Nothing)
            USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERDATAENIDBER", Nothing)
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", Nothing)
            REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEYMAIN", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
            TABCAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TABCAPTION", Nothing)
            CNTXSTATEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("CNTXSTATE", 0)
            STATEEXPRColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("STATEEXPR", Nothing)
            EXTFILTERENABLEDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("EXTFILTERENABLED", 0)

            AddColumns()
            ' CreateRelation looks the child's REFPKEY column up by the table name "MBARST01ST01",
            ' so the child table has to be created first.
            CreateChildTables()
            ' Links this table's PKEY to the child's REFPKEY; MBARST01Row depends on this pairing,
            ' because it finds its children through an index on REFPKEY keyed by its own PKEY.
            CreateRelation("MBARST01_MBARST01ST01", Columns.Column("PKEY"), Column("MBARST01ST01", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' The new instance comes from the protected constructor, so it starts without the child
        ''' table and relation; whatever else the clone receives comes from InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New MBARST01Table())
        End Function

        ''' <summary>
        ''' Registers the columns in the listed order; each constructor calls this before InitClass.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TABCAPTIONColumn)
            Columns.Add(CNTXSTATEColumn)
            Columns.Add(STATEEXPRColumn)
            Columns.Add(EXTFILTERENABLEDColumn)

        End Sub

        ''' <summary>
        ''' Constructing MBARST01ST01Table with Me is all this does, and the child table table name
        ''' used by CreateRelation in the constructor must match it; being Overridable, a subclass
        ''' can replace it.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim newChildTable As MBARST01ST01View.MBARST01ST01Table = New MBARST01ST01View.MBARST01ST01Table(Me)
        End Sub

        ''' <summary>
        ''' A Nothing parent row gives a view over the whole table; the four known parent-row types
        ''' go to the matching constructor, and any other type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New MBARST01View(Me)
            ElseIf TypeOf parentRow Is MBARView.MBARRowView Then
                Return New MBARST01View(DirectCast(parentRow, MBARView.MBARRowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARView.MBARTable.MBARRow Then
                Return New MBARST01View(DirectCast(parentRow, MBARView.MBARTable.MBARRow), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01View.MBARST01RowView Then
                Return New MBARST01View(DirectCast(parentRow, MBARST01View.MBARST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is MBARST01View.MBARST01Table.MBARST01Row Then
                Return New MBARST01View(DirectCast(parentRow, MBARST01View.MBARST01Table.MBARST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets the primary key column, which PKEYColumn is flagged as through IsPKey, to the row's
        ''' RowIdentifier, so a new row has a key before anyone assigns one.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and keys a row but does not add it to the table; callers add it with AddRow, as
        ''' MBARST01ST01_Row does for child rows.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New MBARST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MBARST01Table.MBARST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as a list table to code that checks TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.LISTTABLE
            End Get
        End Property

        ''' <summary>
        ''' Each typed property casts _container to MBARST01Table to find its column, so a row only
        ''' works inside a table of that type.
        ''' </summary>
        Public Class MBARST01Row
            Inherits ObroFen.Data.ModelRow
                        
            Public Sub New(table As MBARST01View.MBARST01Table)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Child rows are found by matching their REFPKEY against this value, so if PKEY
            ''' changes after children exist, lookups by the new key no longer return children that
            ''' still carry the old one.
            ''' </summary>
            Public Property PKEY() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).PKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For child rows created through MBARST01ST01_Row, IDX is set to the row's position
            ''' among its siblings at the time it was created.
            ''' </summary>
            Public Property IDX() As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).IDXColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property TABCAPTION() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).TABCAPTIONColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).TABCAPTIONColumn, value)
                End Set
            End Property

            Public Property CNTXSTATE() As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).CNTXSTATEColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).CNTXSTATEColumn, value)
                End Set
            End Property

            Public Property STATEEXPR() As System.String
                Get
                    Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).STATEEXPRColumn)
                End Get
                Set(ByVal value As System.String)
                    [Set](Of System.String)(DirectCast(Me._container, MBARST01View.MBARST01Table).STATEEXPRColumn, value)
                End Set
            End Property

            Public Property EXTFILTERENABLED() As System.Int32
                Get
                    Return [Get](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).EXTFILTERENABLEDColumn)
                End Get
                Set(ByVal value As System.Int32)
                    [Set](Of System.Int32)(DirectCast(Me._container, MBARST01View.MBARST01Table).EXTFILTERENABLEDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child at position rowIndex among the rows whose REFPKEY equals this
            ''' PKEY; when there are too few and ensureRow is True, it appends rows until that
            ''' position exists. Example: with 2 children and rowIndex 4, the loop adds rows with
            ''' IDX 2, 3 and 4 and returns the last one; with ensureRow False it returns Nothing.
            ''' </summary>
            Default Public ReadOnly Property MBARST01ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row
                Get
                    Dim childTable As MBARST01ST01View.MBARST01ST01Table = DirectCast(GetSafeChildTableProperties("MBARST01ST01"), MBARST01ST01View.MBARST01ST01Table)
                    ' An index over the child's REFPKEY column, keyed by this row's current PKEY,
                    ' gives only this row's children.
                    Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    Dim result As MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row
                    If (childRows.Count > rowIndex) Then
                        Return DirectCast(childRows(rowIndex), MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row)
                    ElseIf (ensureRow) Then
                        ' The loop stops only when childRows.Count, re-read on each pass, grows as
                        ' AddRow inserts rows, so it relies on that collection reflecting the
                        ' added rows.
                        Do
                            result = DirectCast(childTable.NewRow(), MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row)
                            ' Each new child gets a fresh GUID in "N" format, 32 hex digits
                            ' without hyphens, as its key, replacing any key set when the row was
                            ' created.
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' Setting IDX to the count before the add numbers new children 0, 1,
                            ' 2, and so on, continuing from the existing siblings.
                            result.IDX = childRows.Count
                            childTable.AddRow(result)
                        Loop While (childRows.Count <= rowIndex)
                        Return result
                    Else
                        ' Reached only when the requested position does not exist and ensureRow is
                        ' False; nothing is created.
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Looks the index up again on every get, so the sequence follows this row's current
            ''' PKEY and lists all of its children.
            ''' </summary>
            Public ReadOnly Property MBARST01ST01_Rows() As IEnumerable(Of MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row)
                Get
                    Dim childTable As MBARST01ST01View.MBARST01ST01Table = DirectCast(Me.GetSafeChildTableProperties("MBARST01ST01"), MBARST01ST01View.MBARST01ST01Table)
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of MBARST01ST01View.MBARST01ST01Table.MBARST01ST01Row)()
                End Get
            End Property

        End Class

    End Class


    Partial Public Class MBARST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName gives components that use property descriptors the short column name in
        ''' place of the prefixed property name; the value goes through the view's column, not
        ''' straight to the table column.
        ''' </summary>
        <DisplayName("TABCAPTION")>
        Public Property MBARST01_TABCAPTION() As System.String
            Get
                Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View).MBARST01_TABCAPTIONColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(Me._container, MBARST01View).MBARST01_TABCAPTIONColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Int32 view column whose default is 0, matching the table's CNTXSTATE column.
        ''' </summary>
        <DisplayName("CNTXSTATE")>
        Public Property MBARST01_CNTXSTATE() As System.Int32
            Get
                Return [Get](Of System.Int32)(DirectCast(Me._container, MBARST01View).MBARST01_CNTXSTATEColumn)
            End Get
            Set(ByVal value As System.Int32)
                [Set](Of System.Int32)(DirectCast(Me._container, MBARST01View).MBARST01_CNTXSTATEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes through the view's STATEEXPR wrapper, so the cast to MBARST01View fails
        ''' if this row view belongs to another view type.
        ''' </summary>
        <DisplayName("STATEEXPR")>
        Public Property MBARST01_STATEEXPR() As System.String
            Get
                Return [Get](Of System.String)(DirectCast(Me._container, MBARST01View).MBARST01_STATEEXPRColumn)
            End Get
            Set(ByVal value As System.String)
                [Set](Of System.String)(DirectCast(Me._container, MBARST01View).MBARST01_STATEEXPRColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Int32 view column whose default is 0, like the other Int32 columns of this table.
        ''' </summary>
        <DisplayName("EXTFILTERENABLED")>
        Public Property MBARST01_EXTFILTERENABLED() As System.Int32
            Get
                Return [Get](Of System.Int32)(DirectCast(Me._container, MBARST01View).MBARST01_EXTFILTERENABLEDColumn)
            End Get
            Set(ByVal value As System.Int32)
                [Set](Of System.Int32)(DirectCast(Me._container, MBARST01View).MBARST01_EXTFILTERENABLEDColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
