' Provides a typed model view over a child table whose rows belong to a BIBL parent, with a nested
' table class and row classes for the underlying data. The nested GRUPPENIDBERTable holds thirteen
' columns: a flagged primary key, a reference key, an integer index and ten string columns. The
' view re-exposes only the ten string columns as its own prefixed columns, which are built in
' CreateColumns from the table registered under "GRUPPENIDBER". CreateView picks the matching view
' constructor from the runtime type of the parent row, and NewRow seeds each fresh table row's key
' from its row identifier. Two row classes read and write values, one through the table columns
' and one through the view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports Generic = ObroFen.Data.Generic
Imports C = PatConstants
Imports PatConstants

Namespace BaseTypes.PI.BIBL

Partial Public Class GRUPPENIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view columns are assigned only in CreateColumns, so they stay Nothing until it has
    ''' run. Each one wraps the table column with the same suffix under a name prefixed with
    ''' "GRUPPENIDBER_".
    ''' </summary>
    Protected _GRUPPENIDBER_IDColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _GRUPPENIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view straight over a table, with no parent row or relation. CreateView uses this
    ''' overload when it gets no parent row. Every constructor passes the same view name,
    ''' "BIBL_GRUPPENIDBER".
    ''' </summary>
    Public Sub New(ByVal mt As GRUPPENIDBERTable)
        MyBase.New("BIBL_GRUPPENIDBER", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of the parent. CreateView
    ''' chooses among them by testing the runtime type of the row it receives, and each overload
    ''' passes that row and its relation to the base constructor unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLView.BIBLRowView, ByVal relation As ModelRelation)
        MyBase.New("BIBL_GRUPPENIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BIBLView.BIBLTable.BIBLRow, ByVal relation As ModelRelation)
        MyBase.New("BIBL_GRUPPENIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' A GRUPPENIDBER row, either as a row view or as a table row, is also accepted as a parent, so
    ''' these views can hang under rows of their own kind as well as under BIBL rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As GRUPPENIDBERView.GRUPPENIDBERRowView, ByVal relation As ModelRelation)
        MyBase.New("BIBL_GRUPPENIDBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow, ByVal relation As ModelRelation)
        MyBase.New("BIBL_GRUPPENIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks up the table under the key "GRUPPENIDBER" and wraps ten of its columns. PKEY, REFPKEY
    ''' and IDX get no view column, so a GRUPPENIDBERRowView cannot reach them. CType throws if the
    ''' entry found under that key is not a GRUPPENIDBERTable.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim d As GRUPPENIDBERTable = CType(_tables.Value("GRUPPENIDBER"), GRUPPENIDBERTable)
        ' Each view column gets its name and its source table column, and the last two constructor
        ' arguments are always Nothing. The Add calls put the view columns into Columns in the
        ' same order as the matching table columns appear in AddColumns.
        _GRUPPENIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_ID", d.IDColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_IDColumn)
        _GRUPPENIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_IDFIC", d.IDFICColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_IDFICColumn)
        _GRUPPENIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_IDQMODE", d.IDQMODEColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_IDQMODEColumn)
        _GRUPPENIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_IDINFOCONDPARAM", d.IDINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_IDINFOCONDPARAMColumn)
        _GRUPPENIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_IDDB", d.IDDBColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_IDDBColumn)
        _GRUPPENIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_VALUE", d.VALUEColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_VALUEColumn)
        _GRUPPENIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_VALUEFICColumn)
        _GRUPPENIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_VALUEQMODEColumn)
        _GRUPPENIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_VALUEINFOCONDPARAMColumn)
        _GRUPPENIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("GRUPPENIDBER_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_GRUPPENIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These getters only return the fields set in CreateColumns, so they return Nothing if read
    ''' before it has run. GRUPPENIDBERRowView goes through them for every read and write.
    ''' </summary>
    Public ReadOnly Property GRUPPENIDBER_IDColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_IDColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_IDFICColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_IDQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_IDDBColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRUPPENIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _GRUPPENIDBER_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in a row view bound to this view. The cast throws if innerRow is
    ''' not a GRUPPENIDBERRow, so inner rows must come from a GRUPPENIDBERTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New GRUPPENIDBERRowView(Me, CType(innerRow, GRUPPENIDBERTable.GRUPPENIDBERRow))
    End Function

    ''' <summary>
    ''' Reports the row view type, matching the objects that NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(GRUPPENIDBERRowView)
        End Get
    End Property

    ''' <summary>
    ''' Holds the stored data for this view. Each row keeps a primary key, a reference key, an
    ''' integer index and ten string values.
    ''' </summary>
    Public Class GRUPPENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' These fields are ReadOnly, so the language allows them to be set only inside a
        ''' constructor. That is why both constructors repeat the same thirteen assignments instead
        ''' of sharing a helper method.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Used by Clone, which needs an instance without a parent table. The columns must exist
        ''' before AddColumns runs, because AddColumns adds whatever these fields hold at that
        ''' moment. InitClass is called last, once all columns are in place.
        ''' </summary>
        Protected Sub New()
            MyBase.New("GRUPPENIDBER")

            ' PKEY is the only column created with IsPKey set. Of the thirteen columns, IDX is the
            ' only one typed Integer.
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same column setup as the protected constructor, but the table is tied to a BIBL parent
        ''' table through the base constructor. Any column added here must also be added in the
        ''' other constructor and in AddColumns.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLView.BIBLTable)
            MyBase.New("GRUPPENIDBER", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
            IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the new instance with the parameterless constructor, so the fresh table has its
        ''' own column objects but no parent table from the constructor. InitClone then fills it
        ''' from this table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New GRUPPENIDBERTable)
        End Function

        ''' <summary>
        ''' Fixes the order of the table's Columns collection: key, reference key, index, then the
        ''' ID group and the VALUE group of five each.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the parent row. With Nothing, parentRelation is ignored
        ''' and the view sits straight over this table. The four type tests cover BIBL row views,
        ''' BIBL table rows, and rows of this same kind in both forms. Any other parent type falls
        ''' through to the base implementation, so a new parent kind needs both a new constructor
        ''' and a new branch here.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If (parentRow Is Nothing) Then
                Return New GRUPPENIDBERView(Me)
            ElseIf (TypeOf (parentRow) Is BIBLView.BIBLRowView) Then
                Return New GRUPPENIDBERView(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow) Then
                Return New GRUPPENIDBERView(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
            ElseIf (TypeOf (parentRow) Is GRUPPENIDBERView.GRUPPENIDBERRowView) Then
                Return New GRUPPENIDBERView(CType(parentRow, GRUPPENIDBERView.GRUPPENIDBERRowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow) Then
                Return New GRUPPENIDBERView(CType(parentRow, GRUPPENIDBERView.GRUPPENIDBERTable.GRUPPENIDBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary key column, so every row made by NewRow
        ''' has a key value before any caller sets one. The same row object is returned, which lets
        ''' NewRow pass the result straight through.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Every new row goes through InitRow, so no row returned here has an unset primary key.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New GRUPPENIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the concrete row class, matching the objects that NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRUPPENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as a child table, in line with the constructor that takes a BIBL parent
        ''' table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As C.enumTableKind
            Get
                Return enumTableKind.Child
            End Get
        End Property

        ''' <summary>
        ''' Typed access to one stored row. Each property casts _container to GRUPPENIDBERTable to
        ''' reach its column, so the row must belong to a table of that type or the cast throws.
        ''' </summary>
        Public Class GRUPPENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As GRUPPENIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' PKEY is filled by InitRow when the row is created, so setting it later overwrites
            ''' the value taken from the row identifier.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY is never assigned anywhere in this class.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The only Integer-valued property. Get and Set go through the Integer-typed
            ''' IDXColumn, so no string conversion takes place.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, GRUPPENIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining string properties follow one pattern: the getter and setter both go
            ''' through the table column with the same suffix. A new column needs a field, an
            ''' assignment in both constructors, an Add in AddColumns and a property here.
            ''' </summary>
            Public Property ID As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](CType(_container, GRUPPENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, GRUPPENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ' Model row view with corresponding Model row view 
    ' ================================================
    Partial Public Class GRUPPENIDBERRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each row view property reads and writes through a view column fetched from the
        ''' containing GRUPPENIDBERView. That column in turn points at the matching table column, so
        ''' edits made here reach the underlying GRUPPENIDBERRow. _container must be a
        ''' GRUPPENIDBERView, or the cast throws.
        ''' </summary>
        <DisplayName("ID")>
        Public Property GRUPPENIDBER_ID As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDColumn, value)
            End Set
        End Property

        <DisplayName("IDFIC")>
        Public Property GRUPPENIDBER_IDFIC As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDFICColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDFICColumn, value)
            End Set
        End Property

        <DisplayName("IDQMODE")>
        Public Property GRUPPENIDBER_IDQMODE As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDQMODEColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDQMODEColumn, value)
            End Set
        End Property

        <DisplayName("IDINFOCONDPARAM")>
        Public Property GRUPPENIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property

        <DisplayName("IDDB")>
        Public Property GRUPPENIDBER_IDDB As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDDBColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_IDDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The DisplayName label here is "GRUPPENIDBER_DESC", which does not follow the property's
        ''' own name the way the other labels do. Anything that shows labels taken from the
        ''' DisplayName attribute will show that text for this column.
        ''' </summary>
        <DisplayName("GRUPPENIDBER_DESC")>
        Public Property GRUPPENIDBER_VALUE As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' The VALUE group of properties mirrors the ID group one for one: plain, FIC, QMODE,
        ''' INFOCONDPARAM and DB.
        ''' </summary>
        <DisplayName("VALUEFIC")>
        Public Property GRUPPENIDBER_VALUEFIC As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEFICColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEFICColumn, value)
            End Set
        End Property

        <DisplayName("VALUEQMODE")>
        Public Property GRUPPENIDBER_VALUEQMODE As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEQMODEColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEQMODEColumn, value)
            End Set
        End Property

        <DisplayName("VALUEINFOCONDPARAM")>
        Public Property GRUPPENIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This property is labeled "GRUPPENIDBER" rather than "VALUEDB", so that is the text shown
        ''' for the VALUEDB column wherever labels come from the DisplayName attribute.
        ''' </summary>
        <DisplayName("GRUPPENIDBER")>
        Public Property GRUPPENIDBER_VALUEDB As String
            Get
                Return [Get]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEDBColumn)
            End Get
            Set(value As String)
                [Set]((CType(_container, GRUPPENIDBERView)).GRUPPENIDBER_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
