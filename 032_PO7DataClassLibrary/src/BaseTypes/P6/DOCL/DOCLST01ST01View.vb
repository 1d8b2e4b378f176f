' Defines a model view over a list table whose rows carry string keys, an index and two integer
' flags, together with a child values table named PATH. When DOCLST01ST01Table is built from a
' parent table, it adds its columns, creates the PATH child table and relates each row's PKEY to
' PATH.REFPKEY. Its CreateView picks a view constructor by the runtime type of the parent row.
' Each row reaches its PATH value through PATH_Row, which reuses a matching child row or creates
' and adds one, so even reading PATH or PATH_DESC can add a row. The view's CreateColumns fetches
' both tables by name and adds flattened columns mapped onto their columns, and
' DOCLST01ST01RowView reads and writes through those columns.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Namespace BaseTypes.P6.DOCL
Partial Public Class DOCLST01ST01View
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Builds a top-level view over a whole table. Every constructor passes the same name
    ''' "DOCLST01_DOCLST01ST01" to the base. CreateView uses this overload when it gets no parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLST01ST01Table)
        MyBase.New("DOCLST01_DOCLST01ST01", mt)
    End Sub
    ''' <summary>
    ''' Views the rows tied to a parent row view of the parent list through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01View.DOCLST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DOCLST01_DOCLST01ST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, but the parent is a raw row of the parent table rather than a
    ''' row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01View.DOCLST01Table.DOCLST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DOCLST01_DOCLST01ST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Lets the view hang off a row view of its own kind, so rows of this level can serve as
    ''' parents.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DOCLST01_DOCLST01ST01", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Raw-row counterpart of the overload above, taking a row of this same table as parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLST01ST01Table.DOCLST01ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("DOCLST01_DOCLST01ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Holds the list rows. The protected constructor serves Clone. The public one wires in the
    ''' PATH child table and the relation to it.
    ''' </summary>
    Public Class DOCLST01ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Adds columns and calls InitClass only. It creates no child table and no relation itself,
        ''' so any copying of those is left to InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("DOCLST01ST01")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The order matters here. Columns must exist before CreateRelation looks up PKEY.
        ''' CreateChildTables must run before the relation names the PATH table's REFPKEY column.
        ''' </summary>
        Public Sub New(parentTable As DOCLST01View.DOCLST01Table)
            MyBase.New("DOCLST01ST01", parentTable)
            AddColumns()
            CreateChildTables()

            ' Pairs each row's PKEY with REFPKEY in PATH. PATH_Row depends on this same pairing
            ' when it searches the REFPKEY index.
            CreateRelation("DOCLST01ST01_PATH", Columns.Column("PKEY"), Column("PATH", "REFPKEY"), True)
            InitClass()
        End Sub
        ''' <summary>
        ''' Uses the parameterless constructor, so the clone starts without a PATH child table of
        ''' its own before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New DOCLST01ST01Table())
        End Function
        ''' <summary>
        ''' In VB, the field initializers below run right after MyBase.New and before the rest of
        ''' the constructor body, so these column objects already exist when either constructor
        ''' calls this.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(TRAINEDWITHColumn)
            Columns.Add(USE4TRAINColumn)
        End Sub
        ''' <summary>
        ''' The new table is not kept in a field. Rows later fetch it by the name "PATH" through
        ''' GetSafeChildTableProperties. Because the method is Overridable, a subclass can supply
        ''' different child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim ot_PATH As New PATHTable(Me)
        End Sub
        ''' <summary>
        ''' PKEY is the only column flagged IsPKey. The string columns default to Nothing and the
        ''' integer columns default to 0.
        ''' </summary>
        Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public Shadows ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public Shadows ReadOnly TRAINEDWITHColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("TRAINEDWITH", 0)
        Public Shadows ReadOnly USE4TRAINColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("USE4TRAIN", 0)
        ''' <summary>
        ''' Checks the parent row's runtime type in order: Nothing gives a top-level view, the four
        ''' known row and row-view types each get their own constructor, and any other type falls
        ''' through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New DOCLST01ST01View(Me)
            End If
            If TypeOf parentRow Is DOCLST01View.DOCLST01RowView Then
                Return New DOCLST01ST01View(CType(parentRow, DOCLST01View.DOCLST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is DOCLST01View.DOCLST01Table.DOCLST01Row Then
                Return New DOCLST01ST01View(CType(parentRow, DOCLST01View.DOCLST01Table.DOCLST01Row), parentRelation)
            End If
            If TypeOf parentRow Is DOCLST01ST01View.DOCLST01ST01RowView Then
                Return New DOCLST01ST01View(CType(parentRow, DOCLST01ST01View.DOCLST01ST01RowView), parentRelation)
            End If
            If TypeOf parentRow Is DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row Then
                Return New DOCLST01ST01View(CType(parentRow, DOCLST01ST01View.DOCLST01ST01Table.DOCLST01ST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Seeds the primary key from the row's RowIdentifier, so every row has a key before a
        ''' caller first sees it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        ''' <summary>
        ''' Every new row goes through InitRow. A row created here therefore always starts with PKEY
        ''' set to its RowIdentifier.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New DOCLST01ST01Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(DOCLST01ST01Row)
            End Get
        End Property
        ''' <summary>
        ''' Reports List, whereas PATHTable reports Values. The base classes can tell the main rows
        ''' from the attached value rows by this.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.List
            End Get
        End Property

        ''' <summary>
        ''' Typed accessors over the table's columns. Each one casts _container to DOCLST01ST01Table
        ''' to get the column object, so the row must belong to that table or the CType throws.
        ''' </summary>
        Public Class DOCLST01ST01Row
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As DOCLST01ST01Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, DOCLST01ST01Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, DOCLST01ST01Table).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, DOCLST01ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, DOCLST01ST01Table).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(CType(_container, DOCLST01ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, DOCLST01ST01Table).REFPKEYMAINColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, DOCLST01ST01Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, DOCLST01ST01Table).IDXColumn, Value)
                End Set
            End Property
            Public Property TRAINEDWITH() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, DOCLST01ST01Table).TRAINEDWITHColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, DOCLST01ST01Table).TRAINEDWITHColumn, Value)
                End Set
            End Property
            Public Property USE4TRAIN() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, DOCLST01ST01Table).USE4TRAINColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, DOCLST01ST01Table).USE4TRAINColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Finds the PATH row whose REFPKEY equals this row's PKEY, creating one if there is
            ''' none. For example, with PKEY "A" and no match, the first read adds a PATH row with a
            ''' fresh GUID key and REFPKEY "A". Later reads find that row through the index. A read
            ''' can therefore change the PATH table.
            ''' </summary>
            Public ReadOnly Property PATH_Row() As PATHTable.PATHRow
                Get
                    ' The name "PATH" must match the name PATHTable passes to its base
                    ' constructor, or the cast and lookup below will not reach the child table.
                    Dim ot_ROW As PATHTable = CType(GetSafeChildTableProperties("PATH"), PATHTable)
                    ' Looks up the rows whose REFPKEY equals this row's PKEY through the table's
                    ' index on that column.
                    Dim mr_ROW As ObroFen.Data.Collections.ModelRowCollection = ot_ROW.IndexContainer.GetIndex(ot_ROW.REFPKEYColumn).Rows(PKEY)
                    Dim rw As PATHTable.PATHRow
                    If mr_ROW.Count <> 0 Then
                        ' If several rows match, only the one at position 0 of the lookup result
                        ' is used.
                        rw = CType(mr_ROW(0), PATHTable.PATHRow)
                    Else
                        rw = CType(ot_ROW.NewRow, PATHTable.PATHRow)
                        ' Format "N" gives 32 hexadecimal digits without hyphens. It replaces the
                        ' RowIdentifier-based key that InitRow put on the new row.
                        rw.PKEY = Guid.NewGuid.ToString("N")
                        rw.REFPKEY = PKEY
                        ' Adding the row means the next index lookup for this PKEY finds it, so
                        ' repeated reads do not keep creating rows.
                        ot_ROW.AddRow(rw)
                    End If
                    Return rw
                End Get
            End Property
            ''' <summary>
            ''' Reading returns VALUEDB from the child row. Writing stores the new text in both
            ''' VALUEDB and VALUE and clears VALUE1, but only when Compare.String finds it differs
            ''' from the current VALUEDB. For example, if VALUEDB is "x", setting "y" gives VALUEDB
            ''' "y", VALUE "y" and VALUE1 Nothing. Setting "y" again changes nothing.
            ''' </summary>
            Public Property PATH() As String
                Get
                    Return PATH_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    With PATH_Row
                        If Not Compare.String(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE rather than VALUEDB. The two match after a PATH write, but they can
            ''' differ if VALUE is written on the child row directly. Like PATH, reading this may
            ''' create the child row.
            ''' </summary>
            Public ReadOnly Property PATH_DESC() As String
                Get
                    Return PATH_Row.VALUE
                End Get
            End Property

        End Class

    End Class
    ''' <summary>
    ''' Child values table attached to each list row through REFPKEY. PATH_Row keeps to one row per
    ''' parent PKEY by reusing the first match it finds.
    ''' </summary>
    Public Class PATHTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Used by Clone. Like the other constructor, it adds columns and calls InitClass, since
        ''' this table has no child tables or relations of its own.
        ''' </summary>
        Protected Sub New()
            MyBase.New("PATH")
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' The parent table passed in here is the list table that creates this one in its
        ''' CreateChildTables.
        ''' </summary>
        Public Sub New(parentTable As DOCLST01ST01View.DOCLST01ST01Table)
            MyBase.New("PATH", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PATHTable())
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
            Columns.Add(VALUE1Column)
            ' Tags VALUE1 with a ColFunction extended property for code that reads
            ' ExtendedProperties. The PATH setter clears VALUE1 whenever the path value changes.
            VALUE1Column.ExtendedProperties("ColFunction") = "DOCDATE"
        End Sub
        Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
        Public Shadows ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
        ''' <summary>
        ''' Sets the key from RowIdentifier. For rows that PATH_Row creates, this key is then
        ''' overwritten with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Every new child row passes through InitRow, matching the list table's NewRow.
            Return InitRow(New PATHRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PATHRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Values marks this as the attached value table, as opposed to the List kind of
                ' its parent.
                Return enumTableKind.Values
            End Get
        End Property

        ''' <summary>
        ''' Typed accessors over the PATH columns. Each casts _container to PATHTable, so the row
        ''' must belong to such a table.
        ''' </summary>
        Public Class PATHRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As PATHTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, PATHTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    [Set](Of Integer)(CType(_container, PATHTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUEDBColumn, Value)
                End Set
            End Property
            Public Property VALUE1() As String
                Get
                    Return [Get](Of String)(CType(_container, PATHTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    [Set](Of String)(CType(_container, PATHTable).VALUE1Column, Value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class DOCLST01ST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Row-view properties read and write through the view's flattened columns, which exist
        ''' only after CreateColumns has run. DisplayName supplies the label shown for each one.
        ''' </summary>
        <DisplayName("TRAINEDWITH")>
        Public Property DOCLST01ST01_TRAINEDWITH() As Integer
            Get
                ' Casts _container to DOCLST01ST01View to reach the column. The row view must
                ' therefore belong to that view type.
                Return [Get](Of Integer)(CType(_container, DOCLST01ST01View).DOCLST01ST01_TRAINEDWITHColumn)
            End Get
            Set(ByVal Value As Integer)
                [Set](Of Integer)(CType(_container, DOCLST01ST01View).DOCLST01ST01_TRAINEDWITHColumn, Value)
            End Set
        End Property
        <DisplayName("USE4TRAIN")>
        Public Property DOCLST01ST01_USE4TRAIN() As Integer
            Get
                Return [Get](Of Integer)(CType(_container, DOCLST01ST01View).DOCLST01ST01_USE4TRAINColumn)
            End Get
            Set(ByVal Value As Integer)
                [Set](Of Integer)(CType(_container, DOCLST01ST01View).DOCLST01ST01_USE4TRAINColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as "PATH_DESC" because it maps VALUE, which is what the row's PATH_DESC property
        ''' returns.
        ''' </summary>
        <DisplayName("PATH_DESC")>
        Public Property PATH_VALUE() As String
            Get
                ' Reads VALUE through the mapped view column. This value can differ from the
                ' "PATH" property below when VALUE was written apart from VALUEDB.
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEColumn, Value)
            End Set
        End Property
        <DisplayName("PATH_VALUEFIC")>
        Public Property PATH_VALUEFIC() As String
            Get
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEFICColumn, Value)
            End Set
        End Property
        <DisplayName("PATH_VALUEQMODE")>
        Public Property PATH_VALUEQMODE() As String
            Get
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEQMODEColumn, Value)
            End Set
        End Property
        <DisplayName("PATH_VALUEINFOCONDPARAM")>
        Public Property PATH_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Shown as "PATH" because it maps VALUEDB, which the row's PATH property returns. This
        ''' setter writes through the view column only and does not run the row's PATH comparison or
        ''' clear VALUE1 itself.
        ''' </summary>
        <DisplayName("PATH")>
        Public Property PATH_VALUEDB() As String
            Get
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUEDBColumn, Value)
            End Set
        End Property
        ''' <summary>
        ''' Maps VALUE1, the column tagged with the ColFunction extended property.
        ''' </summary>
        <DisplayName("PATH_VALUE1")>
        Public Property PATH_VALUE1() As String
            Get
                Return [Get](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUE1Column)
            End Get
            Set(ByVal Value As String)
                [Set](Of String)(CType(_container, DOCLST01ST01View).PATH_VALUE1Column, Value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' These stay Nothing until CreateColumns assigns them, so the column properties below return
    ''' Nothing before that.
    ''' </summary>
    Protected _DOCLST01ST01_TRAINEDWITHColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCLST01ST01_USE4TRAINColumn As ModelColumn(Of Integer, Integer)
    Protected _PATH_VALUEColumn As ModelColumn(Of String, String)
    Protected _PATH_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PATH_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PATH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PATH_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PATH_VALUE1Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Exposes only TRAINEDWITH and USE4TRAIN from the list table, plus every non-key column of
    ''' PATH, as flat view columns. PKEY, REFPKEY, REFPKEYMAIN and IDX get no view column here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Looks up both tables by the names their constructors gave them. A missing name or a
        ' table of another type makes this lookup or cast fail.
        Dim tblDoc As DOCLST01ST01Table = CType(_tables.Value("DOCLST01ST01"), DOCLST01ST01Table)
        Dim tblPath As PATHTable = CType(_tables.Value("PATH"), PATHTable)

        ' Each view column takes a view-level name, the source column, Nothing, and a default
        ' value. The integer columns default to 0 and the string columns to Nothing, as their
        ' source columns do.
        _DOCLST01ST01_TRAINEDWITHColumn = New ModelColumn(Of Integer, Integer)("DOCLST01ST01_TRAINEDWITH", tblDoc.TRAINEDWITHColumn, Nothing, 0)
        Columns.Add(_DOCLST01ST01_TRAINEDWITHColumn)
        _DOCLST01ST01_USE4TRAINColumn = New ModelColumn(Of Integer, Integer)("DOCLST01ST01_USE4TRAIN", tblDoc.USE4TRAINColumn, Nothing, 0)
        Columns.Add(_DOCLST01ST01_USE4TRAINColumn)
        ' The PATH columns take the prefix "PATH_" plus the source column name. PATH_VALUEDB
        ' therefore maps VALUEDB, the column behind the row's PATH property.
        _PATH_VALUEColumn = New ModelColumn(Of String, String)("PATH_VALUE", tblPath.VALUEColumn, Nothing, Nothing)
        Columns.Add(_PATH_VALUEColumn)
        _PATH_VALUEFICColumn = New ModelColumn(Of String, String)("PATH_VALUEFIC", tblPath.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_PATH_VALUEFICColumn)
        _PATH_VALUEQMODEColumn = New ModelColumn(Of String, String)("PATH_VALUEQMODE", tblPath.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_PATH_VALUEQMODEColumn)
        _PATH_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PATH_VALUEINFOCONDPARAM", tblPath.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_PATH_VALUEINFOCONDPARAMColumn)
        _PATH_VALUEDBColumn = New ModelColumn(Of String, String)("PATH_VALUEDB", tblPath.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_PATH_VALUEDBColumn)
        _PATH_VALUE1Column = New ModelColumn(Of String, String)("PATH_VALUE1", tblPath.VALUE1Column, Nothing, Nothing)
        Columns.Add(_PATH_VALUE1Column)
    End Sub

    ''' <summary>
    ''' Read-only accessors through which DOCLST01ST01RowView reaches the flattened columns.
    ''' </summary>
    Public ReadOnly Property DOCLST01ST01_TRAINEDWITHColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _DOCLST01ST01_TRAINEDWITHColumn
        End Get
    End Property
    Public ReadOnly Property DOCLST01ST01_USE4TRAINColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _DOCLST01ST01_USE4TRAINColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property PATH_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _PATH_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view. The CType requires the inner row to be a
    ''' DOCLST01ST01Row, which DOCLST01ST01Table.NewRow always produces.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New DOCLST01ST01RowView(Me, CType(innerRow, DOCLST01ST01Table.DOCLST01ST01Row))
    End Function
    ''' <summary>
    ''' Must name the same type that NewRow creates, so the base sees a consistent row type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(DOCLST01ST01RowView)
        End Get
    End Property

End Class
End Namespace
